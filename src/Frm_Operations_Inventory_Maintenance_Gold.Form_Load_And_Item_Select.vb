' Loads the gold inventory maintenance form and fills its edit fields when a grid row is picked.
' The Load handler reads settings held on Frm_Main to show, hide or enable controls, then fills
' the group, supplier, brand and warehouse lists from the database. DG_CellContentClick copies the
' selected DG row into the edit controls and into form-level fields such as Inventory_ID, Barcode,
' File_Name, Directory and the *_Old values, then looks up the supplier and shows the item image.
' The image update and barcode printing handlers depend on those fields and do nothing or refuse
' until a row has set Inventory_ID, and Clear_Fields empties them again. Every query reuses the
' form's single con, opening and closing it around each command, and query results are read back
' through the scratch grid DG_Temp.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

Partial Public Class Frm_Operations_Inventory_Maintenance_Gold
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Operations_Inventory_Maintenance_Gold_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        Cls_Other_Functions.ApplyHoverTranslations(Me)
        ' The connection string is the first entry in appSettings, read by position rather than by
        ' key, so its place in the config file matters.
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' Each of the four custom attribute inputs is shown only when Frm_Main holds a caption for
        ' it, and that caption becomes the label text; with an empty caption both the input and
        ' its label are hidden.
        If Frm_Main.Other1 <> "" Then
            CB_Other1.Visible = True
            L_Other1.Text = Frm_Main.Other1
        Else
            CB_Other1.Visible = False
            L_Other1.Visible = False
        End If

        If Frm_Main.Other2 <> "" Then
            CB_Other2.Visible = True
            L_Other2.Text = Frm_Main.Other2
        Else
            CB_Other2.Visible = False
            L_Other2.Visible = False
        End If
        If Frm_Main.Other3 <> "" Then
            T_Other3.Visible = True
            L_Other3.Text = Frm_Main.Other3
        Else
            T_Other3.Visible = False
            L_Other3.Visible = False
        End If
        If Frm_Main.Other4 <> "" Then
            T_Other4.Visible = True
            L_Other4.Text = Frm_Main.Other4
        Else
            T_Other4.Visible = False
            L_Other4.Visible = False
        End If

        PO_Directory = Frm_Main.PO_Directory
        Monture_Directory = Frm_Main.Monture_Directory

        DG.RowTemplate.Height = Frm_Main.Row_Template_Height

        'Hide ACK Wanted
        If Frm_Main.Business_Name = "Sample Jeweler" Then
            ' For one specific business name, Panel1 is hidden and the add/deduct panel is moved
            ' up to take its place.
            Panel1.Visible = False
            P_Add_Deduct.Location = New Point(1, 400)
        End If

        ' Certificate_Flag and Entry_Date are reset every time the form loads, so nothing carries
        ' over from an earlier opening.
        Certificate_Flag = "0"
        Entry_Date = Now()

        load_drop_down_lists()

        ' Non-admin users lose update, delete and quantity controls when the setting is OFF;
        ' admins keep them here, though the next two checks can still hide some of them for
        ' everyone.
        If Frm_Main.OP_Inventory_Update_Delete.Trim = "OFF" And Frm_Main.User_Profile <> "Admin" Then
            B_Update.Visible = False
            B_Delete.Visible = False
            B_Add_QTY.Visible = False
            B_Deduct_Qty.Visible = False
            P_Add_Deduct.Visible = False
        End If
        ' Limited-fields mode keeps B_Update but hides delete and the quantity add/deduct
        ' controls, whatever the user profile.
        If Frm_Main.OP_Update_Limited_Fields = "1" Then
            B_Delete.Visible = False
            B_Add_QTY.Visible = False
            B_Deduct_Qty.Visible = False
            P_Add_Deduct.Visible = False
        End If
        If Frm_Main.Inventory_Add_Deduct_Maintenance <> "1" Then
            P_Add_Deduct.Visible = False
        End If
        If Frm_Main.Print_All_Items_In_The_Grid.Trim = "1" Then
            B_Print_All_Data_In_Grid.Visible = True
        End If
        If Frm_Main.Rep_Inventory_Audit_Log = "OFF" Then
            B_History.Visible = False
        End If

        '1- 
        CB_Group.Items.Clear()
        ' Active item groups in alphabetical order; the result is bound to DG_Temp and copied into
        ' CB_Group one cell at a time.
        sql = " select Item_Group FROM Setup_Item_Group where delete_Flag='0' Order by Item_Group asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Groups As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Groups)
        con.Close()
        DG_Temp.DataSource = dt_Groups

        Try
            ' The loop reads column 0 of rows 0 through Rows.Count - 2, so the grid's last row is
            ' never copied; with Rows.Count of 4, rows 0, 1 and 2 are added. Any exception ends
            ' the fill quietly and keeps whatever was already added.
            Dim i As Integer = 0
            Do
                CB_Group.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception

        End Try

        CB_Warehouse_Search.Text = Frm_Main.Default_Warehouse.ToString()
        ' When searching across all warehouses is ON, the search box becomes editable so text
        ' outside the user's warehouse list can be typed; otherwise only listed warehouses can be
        ' picked.
        If Frm_Main.Gen_Search_All_Warehouses.Trim = "ON" Then
            CB_Warehouse_Search.DropDownStyle = ComboBoxStyle.DropDown
        Else
            CB_Warehouse_Search.DropDownStyle = ComboBoxStyle.DropDownList
        End If

        'Fill in Warehouses
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
            CB_Warehouse_Search.Visible = True
            L_Warehouse_Search.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
            CB_Warehouse_Search.Visible = False
            L_Warehouse_Search.Visible = False
        End If

        ' With Gen_Update_Warehouse OFF the item's warehouse is shown but cannot be changed.
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        CB_Warehouse_Search.Items.Clear()
        CB_Warehouse.Items.Clear()

        ' CB_Warehouse lists the warehouses in Frm_Main.ds_User_Warehouses, displaying its
        ' Warehouse column.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses

        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString

        ' Text is set after binding, so the default warehouse is chosen from items that already
        ' exist.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()

        CB_Warehouse_Search.Items.Clear()
        ' Both combo boxes bind the same data source; a separate BindingContext gives the search
        ' box its own current position, otherwise picking a warehouse in one box would move the
        ' other.
        CB_Warehouse_Search.BindingContext = New BindingContext()
        CB_Warehouse_Search.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse_Search.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse_Search.Text = Frm_Main.Default_Warehouse.ToString()

        '2- Suppliers
        CB_Supplier.Items.Clear()
        ' Active suppliers by name, filled into CB_Supplier with the same row-copy loop and the
        ' same quiet stop on error.
        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Suppliers As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Suppliers)
        con.Close()
        DG_Temp.DataSource = dt_Suppliers

        Try
            Dim i As Integer = 0
            Do
                CB_Supplier.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception

        End Try

        '3- Brands
        sql = " select Brand FROM Setup_Brand where delete_Flag='0' Order by Brand asc "
        ' Active brands by name, copied into CB_Brand through DG_Temp like the lists above.
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Brands As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Brands)
        con.Close()
        DG_Temp.DataSource = dt_Brands

        Try
            Dim i As Integer = 0
            Do
                CB_Brand.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception

        End Try

        '4
        If Frm_Main.Adjustment_Auto_Check = "1" Then
            ' The supplier adjustment box starts checked when Adjustment_Auto_Check is "1".
            CB_Supplier_Adjustment.Checked = True
        End If

        ' Non-admin users can change the supplier adjustment box only when configuration allows
        ' it; admins always can.
        If Frm_Main.Inventory_Adjustment_Configurable.Trim = "0" And Frm_Main.User_Profile <> "Admin" Then
            CB_Supplier_Adjustment.Enabled = False
        Else
            CB_Supplier_Adjustment.Enabled = True
        End If

        ' When the secondary currency option is on, the box is shown with its configured default
        ' and captioned "PRICES IN " followed by the currency label; when it is off, the box is
        ' hidden and forced unchecked.
        If Frm_Main.Inventory_PO_Secondary_Currency = "1" Then
            CB_Prices_Secondary_Currency.Visible = True
            If Frm_Main.Secondary_Currency_PO_Auto_Check.Trim = "1" Then
                CB_Prices_Secondary_Currency.Checked = True
            Else
                CB_Prices_Secondary_Currency.Checked = False
            End If
            CB_Prices_Secondary_Currency.Text = "Prices in ".ToUpper + Frm_Main.Secondary_Currency_Label
        Else
            CB_Prices_Secondary_Currency.Visible = False
            CB_Prices_Secondary_Currency.Checked = False
        End If


    End Sub
    Private Sub T_S_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_Description.KeyPress
        ' The apostrophe (character code 39) is swallowed, so it never enters the description
        ' search text.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub Label28_Click(sender As Object, e As EventArgs) Handles Label28.Click

    End Sub
    Private Sub T_S_Ref_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_Barcode.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Enter runs the search straight away; Keys.Enter is 13, the carriage return character
        ' that Asc returns for that key.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub T_Loss_Percentage_TextChanged(sender As Object, e As EventArgs) Handles T_Loss_Percentage.TextChanged

    End Sub
    Private Sub Label21_Click(sender As Object, e As EventArgs) Handles Label21.Click

    End Sub
    Private Sub B_CAMERA_Click(sender As Object, e As EventArgs) Handles BP_CAMERA.Click
        Frm_Capture_Image.Receiver = "Gold M"
        Frm_Capture_Image.Show()
    End Sub
    Private Sub CB_S_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_S_Category.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub B_Update_Image_Click(sender As Object, e As EventArgs) Handles B_Update_Image.Click
        ' Needs a selected item; with Inventory_ID empty, as after Clear_Fields, nothing happens.
        If Inventory_ID <> "" Then
            sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
            Dim ms As New MemoryStream()
            ' A copy of the displayed image is resized and padded, compressed as well when
            ' Compress_Images is "1", then saved as JPEG bytes into ms, which become the Image_DB
            ' parameter.
            Dim originalBitmap As Bitmap = New Bitmap(PB_Gallery1.BackgroundImage)
            Dim resizedImage As Image
            If Frm_Main.Compress_Images <> "1" Then
                resizedImage = Cls_Other_Functions.ResizeAndPadImage(originalBitmap, 1)
            Else
                resizedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(originalBitmap, 1, 500)
            End If
            resizedImage.Save(ms, ImageFormat.Jpeg)
            con.Open()
            cmd = New SqlCommand(sql, con)
            ' Both values go in as parameters, so the ID and image bytes are never pasted into the
            ' SQL text.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inventory_ID
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Image Updated Successfully")
        End If
    End Sub

    Private Sub T_Profit_Increase_TextChanged(sender As Object, e As EventArgs) Handles T_Profit_Increase.TextChanged
        ' The selling price is cost plus a flat increase, not a percentage: cost 120 and increase
        ' 30 give 150. Nothing is computed while either box is empty.
        If T_Labor_Cost_Price_Usd.Text <> "" And T_Profit_Increase.Text <> "" Then
            T_Labor_Selling_Price_USD.Text = CDbl(T_Labor_Cost_Price_Usd.Text) + CDbl(T_Profit_Increase.Text)
        End If
    End Sub
    Private Sub CB_Group_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Group.SelectedIndexChanged

    End Sub
    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click

    End Sub

    Private Sub T_Margin_Profit_Percentage_TextChanged(sender As Object, e As EventArgs) Handles T_Margin_Profit_Percentage.TextChanged

    End Sub

    Private Sub B_History_Click(sender As Object, e As EventArgs) Handles B_History.Click
        ' The audit log form gets the barcode and has its control panel hidden before it is shown;
        ' its load button handler is then called so this item's history appears at once.
        Frm_Reports_Inventory_Audit_Log.T_S_REF_NUMBER.Text = T_Barcode.Text
        Frm_Reports_Inventory_Audit_Log.P_Control.Visible = False
        Frm_Reports_Inventory_Audit_Log.Show()
        Frm_Reports_Inventory_Audit_Log.B_Load_Click(Nothing, Nothing)
    End Sub

    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged

        Try
            ' Maps the chosen search category name to its ID in S_CT_ID, matching only rows not
            ' flagged as deleted.
            sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_S_Category.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt_CTID As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_CTID)
            con.Close()
            DG_Temp.DataSource = dt_CTID

            S_CT_ID = DG_Temp.Item(0, 0).Value.ToString

        Catch ex As Exception
            ' If the query throws or DG_Temp has no readable first cell, S_CT_ID is left empty
            ' instead of holding the previous category's ID.
            S_CT_ID = ""
        End Try
    End Sub

    Public Sub Clear_Fields()
        ' Empties the edit controls and the item fields (Inventory_ID, CT_ID, SC_ID, S_ID_New,
        ' File_Name, Directory); once Inventory_ID is empty, image update and barcode printing
        ' refuse to act.
        T_Barcode.Clear()
        CB_Category.Text = ""
        CT_ID = ""
        T_External_Ref_Number.Clear()
        T_External_URL.Clear()
        T_Profit_Increase.Clear()
        CB_Group.Text = ""
        CB_Brand.Text = ""
        SC_ID = ""
        T_Description.Clear()
        CB_COLOR.Text = ""
        CB_Other1.Text = ""
        CB_Other2.Text = ""
        T_Other3.Clear()
        T_Other4.Clear()
        CB_Item_Type.Text = ""
        T_Weight_Gold.Clear()
        T_Labor_Cost_Price_Usd.Clear()
        T_Labor_Selling_Price_USD.Clear()
        T_Margin_Profit_Percentage.Clear()
        CB_Set_Pieces.Text = ""
        T_Loss_Percentage.Clear()
        T_Supplier_Name.Clear()
        T_Default_Discount.Clear()
        File_Name = ""
        Directory = ""
        Inventory_ID = ""
        CB_SIZE.Text = ""
        T_QTY.Clear()
        T_Labor_Cost_Price_Fixed.Clear()
        T_Labor_Selling_Price_Fixed.Clear()
        PB_Gallery1.BackgroundImage = Nothing
        S_ID_New = ""
        T_New_Supplier_Name.Clear()
        T_Modified_Weight.Clear()
        T_Modified_Qty.Clear()
        CB_Origin.Text = ""
        CB_LOCATION.Text = ""
        T_Model.Clear()


    End Sub
    Sub Create_Image_Monture_Inventory()
        ' The Monture_Directory field itself is extended with the item ID and a separator, so
        ' after this call it names the item's folder: "C:\M\" and ID 15 give "C:\M\15\".
        Monture_Directory = Monture_Directory & Inventory_ID & "\"

        If Not System.IO.Directory.Exists(Monture_Directory) Then
            System.IO.Directory.CreateDirectory(Monture_Directory)
        End If
        ' The image is copied only when its current path differs from the target, so a file
        ' already in the item's folder is not copied onto itself.
        If Directory <> Monture_Directory & File_Name Then
            Cls_Image_Compress_Save.Image_Compress_Save(Directory, Monture_Directory, File_Name)
        End If

    End Sub
    Private Sub B_Close_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    Public Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The grid's last row is ignored. Any other selected row fills the form by fixed column
        ' positions (4 is the ID, 5 the barcode) and, for some fields, by column name, so
        ' reordering the grid's columns changes which values land in which control.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then

            Inventory_ID = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
            T_Barcode.Text = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
            L_BARCODE.Text = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
            Barcode = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
            CT_ID = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
            CB_Category.Text = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
            T_Description.Text = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
            T_Weight_Gold.Text = DG.Item(11, DG.SelectedRows(0).Index).Value.ToString
            ' Gold_Old, Labor_Cost_Price_Usd_Old, Qty_Old and Loss_old keep the values as loaded,
            ' while the matching text boxes may be edited afterward.
            Gold_Old = T_Weight_Gold.Text
            CB_Stock_Type.Text = DG.Item(12, DG.SelectedRows(0).Index).Value.ToString
            T_Labor_Cost_Price_Usd.Text = DG.Item(13, DG.SelectedRows(0).Index).Value.ToString
            Labor_Cost_Price_Usd_Old = T_Labor_Cost_Price_Usd.Text
            T_Labor_Selling_Price_USD.Text = DG.Item(14, DG.SelectedRows(0).Index).Value.ToString
            T_Margin_Profit_Percentage.Text = DG.Item(15, DG.SelectedRows(0).Index).Value.ToString
            CB_COLOR.Text = DG.Item(16, DG.SelectedRows(0).Index).Value.ToString
            CB_SIZE.Text = DG.Item(17, DG.SelectedRows(0).Index).Value.ToString
            CB_Item_Type.Text = DG.Item(18, DG.SelectedRows(0).Index).Value.ToString
            T_QTY.Text = DG.Item(19, DG.SelectedRows(0).Index).Value.ToString
            Qty_Old = DG.Item(19, DG.SelectedRows(0).Index).Value.ToString
            CB_Set_Pieces.Text = DG.Item(20, DG.SelectedRows(0).Index).Value.ToString
            S_ID = DG.Item(21, DG.SelectedRows(0).Index).Value.ToString
            PO_ID = DG.Item(22, DG.SelectedRows(0).Index).Value.ToString
            T_Loss_Percentage.Text = DG.Item(23, DG.SelectedRows(0).Index).Value.ToString
            Loss_old = DG.Item(23, DG.SelectedRows(0).Index).Value.ToString
            T_Labor_Cost_Price_Fixed.Text = DG.Item(24, DG.SelectedRows(0).Index).Value.ToString
            Labor_Cost_Price_Fixed = DG.Item(24, DG.SelectedRows(0).Index).Value.ToString
            T_Labor_Selling_Price_Fixed.Text = DG.Item(25, DG.SelectedRows(0).Index).Value.ToString
            Labor_Selling_Price_Fixed = DG.Item(25, DG.SelectedRows(0).Index).Value.ToString

            CB_Warehouse.Text = DG.Item(26, DG.SelectedRows(0).Index).Value.ToString

            T_External_URL.Text = DG.Item(27, DG.SelectedRows(0).Index).Value.ToString
            T_External_Ref_Number.Text = DG.Item(28, DG.SelectedRows(0).Index).Value.ToString
            T_Default_Discount.Text = DG.Item("Default_Discount", DG.SelectedRows(0).Index).Value.ToString
            CB_Other1.Text = DG.Item("Other1", DG.SelectedRows(0).Index).Value.ToString
            CB_Other2.Text = DG.Item("Other2", DG.SelectedRows(0).Index).Value.ToString
            T_Other3.Text = DG.Item("Other3", DG.SelectedRows(0).Index).Value.ToString
            T_Other4.Text = DG.Item("Other4", DG.SelectedRows(0).Index).Value.ToString

            ' Catalog visibility and fixed cost are stored as "1" for checked; any other value,
            ' including empty, leaves the box unchecked.
            If DG.Item(29, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                CB_Show_In_Catalog.Checked = True
            Else
                CB_Show_In_Catalog.Checked = False
            End If
            If DG.Item(30, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                CB_Fixed_Cost_Price.Checked = True
            Else
                CB_Fixed_Cost_Price.Checked = False

            End If
            CB_Collection.Text = DG.Item(31, DG.SelectedRows(0).Index).Value.ToString
            T_Model.Text = DG.Item(32, DG.SelectedRows(0).Index).Value.ToString
            T_Remarks.Text = DG.Item(33, DG.SelectedRows(0).Index).Value.ToString
            CB_Origin.Text = DG.Item("Origin", DG.SelectedRows(0).Index).Value.ToString
            CB_LOCATION.Text = DG.Item("Location", DG.SelectedRows(0).Index).Value.ToString

            CB_Brand.Text = DG.Item("Brand", DG.SelectedRows(0).Index).Value.ToString

            CB_Group.Text = DG.Item("Item_Group", DG.SelectedRows(0).Index).Value.ToString.Trim


            ' The row's stored secondary currency flag overrides the default that Load gave this
            ' box.
            If DG.Item("Secondary_Currency_Flag", DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                CB_Prices_Secondary_Currency.Checked = True
            Else
                CB_Prices_Secondary_Currency.Checked = False
            End If
            Show_QR_Code()

            'getting Supplier Details

            Try
                ' The supplier is looked up by the row's S_ID; name and both balances are filled,
                ' with Balance_Before copies kept.
                sql = "Select Name,Account_Balance,Account_Balance_Gold from suppliers where id=@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                adp = New SqlDataAdapter(cmd)
                Dim dt_Supplier As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Supplier)
                con.Close()
                DG_Temp.DataSource = dt_Supplier

                T_Supplier_Name.Text = DG_Temp.Item(0, 0).Value.ToString
                Supplier_USD = DG_Temp.Item(1, 0).Value.ToString
                Balance_Before_USD = Supplier_USD
                Supplier_Gold = DG_Temp.Item(2, 0).Value.ToString
                Balance_Before_Gold = Supplier_Gold

            Catch ex As Exception
                ' With no matching supplier or a failed query, the name is blanked and all
                ' balances become "0".
                T_Supplier_Name.Text = ""
                Supplier_USD = "0"
                Balance_Before_USD = "0"
                Supplier_Gold = "0"
                Balance_Before_Gold = "0"
            End Try


            ' With images stored in the database, column 2 holds the image bytes; otherwise column
            ' 2 is the file name and column 3 the full path.
            If Frm_Main.Images_Location = "DB" Then
                Try
                    Dim ms As New MemoryStream(CType(DG.Item(2, DG.SelectedRows(0).Index).Value, Byte()))
                    ' A copy: the image read from the stream needs it open, and it is disposed below.
                    PB_Gallery1.BackgroundImage = New Bitmap(Image.FromStream(ms))
                    PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

                    'Zoom ********************************
                    originalImage = New Bitmap(Image.FromStream(ms))
                    cropRect = Rectangle.Empty
                    isCropMode = False
                    PB_Gallery1.Refresh()
                    ms.Dispose()

                Catch
                    PB_Gallery1.BackgroundImage = Nothing
                End Try

            Else
                ' File_Name and Directory are kept in form fields, and
                ' Create_Image_Monture_Inventory uses Directory as its copy source.
                File_Name = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
                Directory = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                Try
                    PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
                    PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Catch ex As Exception
                    ' If the stored path cannot be loaded, a fixed placeholder image is shown
                    ' instead.
                    PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                    PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                End Try
            End If

            P_Scroll.Visible = True
            ' Row_Position records which grid row filled the form.
            Row_Position = DG.SelectedRows(0).Index
        End If
    End Sub

    Private Sub T_Weight_Gold_TextChanged(sender As Object, e As EventArgs) Handles T_Weight_Gold.TextChanged

    End Sub

    Private Sub T_QTY_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_QTY.KeyPress
        ' Only digits and backspace (code 8) reach T_QTY; Char.IsNumber also admits other Unicode
        ' numeric characters.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Public Sub B_Print_Barcode_Click(sender As Object, e As EventArgs) Handles BP_Print_Barcode.Click

        ' Printing needs both a barcode and an item ID, which are set together when a grid row is
        ' selected.
        If T_Barcode.Text = "" Or Inventory_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Item Selection is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_QTY.Text = "0" Or T_QTY.Text = "" Then
            Dim Message = "Qty is 0 Are you sure you want to print ?"
            ' For a quantity of 0 or empty, the confirmation defaults to No, so pressing Enter
            ' cancels the print.
            Dim Style = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo
            Dim Title = "Confirm!"
            Dim Response = Cls_Other_Functions.LocalizedMsgBox(Message, Style, Title)
            If Response = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Try
            ' Closing first, with errors ignored, keeps the Open below from failing on a
            ' connection left open.
            con.Close()
        Catch
        End Try

        ' Rows for this workstation's Counter are deleted from Z_Barcode before Print_Barcode
        ' runs, so earlier rows for the same counter are gone by then.
        sql = " delete Z_Barcode Where Counter=@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Print_Barcode()

        ' For Bartender, Template_Label2 follows the second-label checkbox and Receiver is set
        ' before Show; the monitor form is then shown and hidden at once, so it does not stay on
        ' screen.
        If Frm_Main.Barcode_Print_From = "Bartender" Then
            If CB_Label2.Checked = True Then
                PrintJobStatusMonitor.Template_Label2 = "1"
            Else
                PrintJobStatusMonitor.Template_Label2 = "0"
            End If
            PrintJobStatusMonitor.Receiver = "Gold"
            PrintJobStatusMonitor.Show()
            PrintJobStatusMonitor.Hide()
        ElseIf Frm_Main.Barcode_Print_From = "External" Then
            Try
                ' If the external program fails to start, the error is shown to the user.
                Process.Start(Frm_Main.Print_External_Location)
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
            End Try
        End If

    End Sub

    Public Function StringToHex(ByVal input As String) As String
        ' Each character becomes its Asc code in uppercase hex with at least two digits: "AB"
        ' gives "4142". An empty input returns an empty string.
        StringToHex = String.Empty
        For Each c As Char In input
            StringToHex += Asc(c).ToString("X2")
        Next
    End Function


End Class
