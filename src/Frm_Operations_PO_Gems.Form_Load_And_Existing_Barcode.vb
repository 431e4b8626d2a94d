' Fills the stone purchase-order form, either with the settings taken from Frm_Main when the form
' loads or with one stored Stones_Inventory row found by barcode. The form's shared fields (con,
' cmd, adp, sql, DG_TEMP) are reused by every query here, and each query opens and closes con
' itself. On load, the form fixes the entry date and warehouse text first and then calls
' Load_PO_Number, which computes the next PO number and inserts a Purchase_Order row with it at
' once. Load_Existing_Barcode copies the stored row's values, prices and image into the controls
' and into the form fields that hold its ID, carat and quantity.
Imports System.Data.SqlClient
Imports System.Data
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Web
Imports System.Runtime.InteropServices
Imports Seagull.BarTender.Print
Imports System.ComponentModel
Imports Newtonsoft.Json

Partial Public Class Frm_Operations_PO_Gems
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads the undeleted inventory row whose barcode equals Existing_Barcode and copies its
    ''' values into the controls and form fields. It expects at least one matching row, because
    ''' every read uses Rows.Item(0), which throws when the table is empty.
    ''' </summary>
    Public Sub Load_Existing_Barcode()

        sql = " select   Image_File_Name, Image_File_Directory, ID,Barcode, Carat, Cut as [Shape], Clarity, Color,FL, Category,
            Description, Stone_Size, Stones_Qty, NoStones_Flag,
            Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,
         Purchase_Price_Carat, Discount_Cost, Purchase_Price_Carat_After_Discount, Selling_Price_Carat, Discount_Selling, Selling_Price_Carat_After_Discount, Certificate_Flag, Certificate_Type, 
      Certificate_Number, Cachette_Number,S_ID,Warehouse,CT_ID,ref_number,Image_DB,Sell_Stone_Per_Piece,Parcel,
      Remarks,TD_Percentage, Table_Percentage, Laser,Stone_Type
           from Stones_Inventory  where delete_Flag='0' and barcode=@Barcode "
        cmd = New SqlCommand(sql, con)
        ' Appending "" turns a Nothing barcode into an empty string, so the parameter always has a
        ' value.
        cmd.Parameters.AddWithValue("@Barcode", Existing_Barcode & "")
        adp = New SqlDataAdapter(cmd)
        Dim dt4 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt4)
        con.Close()
        File_Name = dt4.Rows.Item(0).Item("Image_File_Name").ToString()
        Directory = dt4.Rows.Item(0).Item("Image_File_Directory").ToString
        Inventory_ID = dt4.Rows.Item(0).Item("ID").ToString
        CT_ID = dt4.Rows.Item(0).Item("CT_ID").ToString



        CB_Category.Text = dt4.Rows.Item(0).Item("Category").ToString()
        T_Carat.Text = dt4.Rows.Item(0).Item("Carat").ToString()
        ' Keeps the stored carat and, further down, the stored stone count as the original values
        ' alongside the editable text boxes.
        Existing_CT = dt4.Rows.Item(0).Item("Carat").ToString()
        CB_Cut.Text = dt4.Rows.Item(0).Item("Shape").ToString()
        CB_Stone_Name.Text = dt4.Rows.Item(0).Item("Stone_Type").ToString() ' name

        CB_Clarity.Text = dt4.Rows.Item(0).Item("Clarity").ToString()
        CB_Color.Text = dt4.Rows.Item(0).Item("Color").ToString()
        T_Description.Text = dt4.Rows.Item(0).Item("Description").ToString()

        T_Stone_Size.Text = dt4.Rows.Item(0).Item("Stone_Size").ToString()
        T_Stones_Count.Text = dt4.Rows.Item(0).Item("Stones_Qty").ToString()
        Existing_ST = dt4.Rows.Item(0).Item("Stones_Qty").ToString()
        CB_FL.Text = dt4.Rows.Item(0).Item("FL").ToString()

        ' Only the trimmed value "1" checks the box; any other value, including a null column,
        ' leaves it unchecked.
        If dt4.Rows.Item(0).Item("NoStones_Flag").ToString.Trim = "1" Then
            CB_No_Stones.Checked = True
        Else
            CB_No_Stones.Checked = False
        End If
        CB_Finish_Cut.Text = dt4.Rows.Item(0).Item("Finish_Cut").ToString()
        CB_Finish_Polish.Text = dt4.Rows.Item(0).Item("Finish_Polish").ToString()
        CB_Finish_Symmetry.Text = dt4.Rows.Item(0).Item("Finish_Symmetry").ToString()
        CB_Shades.Text = dt4.Rows.Item(0).Item("Shades").ToString()

        T_Purchase_Price_Carat.Text = dt4.Rows.Item(0).Item("Purchase_Price_Carat").ToString()
        T_Purchase_Discount.Text = dt4.Rows.Item(0).Item("Discount_Cost").ToString()
        Pruchase_Price_Carat_After_Discount = dt4.Rows.Item(0).Item("Purchase_Price_Carat_After_Discount").ToString()

        T_Selling_Price_Carat.Text = dt4.Rows.Item(0).Item("Selling_Price_Carat").ToString()
        T_Selling_Discount.Text = dt4.Rows.Item(0).Item("Discount_Selling").ToString()
        Selling_Price_Carat_After_Discount = dt4.Rows.Item(0).Item("Selling_Price_Carat_After_Discount").ToString()
        ' Both values are strings that Visual Basic converts to numbers at run time, e.g. "120" ×
        ' "2.5" shows 300; an empty value makes the conversion throw.
        T_Total_Selling_Price_CT.Text = Selling_Price_Carat_After_Discount * Existing_CT
        Certificate_Flag = dt4.Rows.Item(0).Item("Certificate_Flag").ToString.Trim

        If Certificate_Flag.Trim = "1" Then

            CB_Certificate.Checked = True

        Else
            CB_Certificate.Checked = False
        End If
        CB_Certificate_Type.Text = dt4.Rows.Item(0).Item("Certificate_Type").ToString

        T_Certificate_Number.Text = dt4.Rows.Item(0).Item("Certificate_Number").ToString
        T_Cachette_Number.Text = dt4.Rows.Item(0).Item("Cachette_Number").ToString


        ' CBool accepts "True"/"False" or any number, with nonzero meaning True, so "1" checks the
        ' box. A null column gives an empty string, which leaves the box unchecked.
        If dt4.Rows.Item(0).Item("Sell_Stone_Per_Piece").ToString().Trim() <> "" AndAlso CBool(dt4.Rows.Item(0).Item("Sell_Stone_Per_Piece").ToString().Trim()) = True Then
            CB_Sell_By_Piece.Checked = True
        Else
            CB_Sell_By_Piece.Checked = False
        End If


        ' Same conversion rule as Sell_Stone_Per_Piece: an empty Parcel value leaves the box unchecked.
        If dt4.Rows.Item(0).Item("Parcel").ToString().Trim() <> "" AndAlso CBool(dt4.Rows.Item(0).Item("Parcel").ToString().Trim()) = True Then
            CB_Parcel.Checked = True

        Else
            CB_Parcel.Checked = False
        End If

        ' The image comes from the Image_DB bytes when the main form stores images in the
        ' database, otherwise from the path stored in Image_File_Directory.
        If Frm_Main.Images_Location = "DB" Then
            Try

                ' A null Image_DB column cannot be cast to Byte(), so it falls to the Catch, which
                ' clears the picture.
                Dim Data2 As Byte() = dt4.Rows.Item(0).Item("Image_DB")
                Dim ImageStream1 As New MemoryStream(Data2)
                Using Img1 As Image = Image.FromStream(ImageStream1)
                    ' Image.FromStream needs its stream to stay open for the image's lifetime;
                    ' copying into a new Bitmap lets the stream and the source image be disposed
                    ' right after.
                    PB_Gallery1.BackgroundImage = New Bitmap(Img1)
                End Using
                ImageStream1.Dispose()

            Catch ex As Exception

                PB_Gallery1.BackgroundImage = Nothing

            End Try

        Else

            Try
                PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            Catch ex As Exception
                ' Falls back to a fixed placeholder picture; if that file cannot be read either,
                ' the exception leaves this method.
                PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            End Try

        End If

        T_Ref_Number.Text = dt4.Rows.Item(0).Item("ref_number").ToString
        L_BARCODE.Text = dt4.Rows.Item(0).Item("Barcode").ToString

        T_REMARKS.Text = dt4.Rows.Item(0).Item("Remarks").ToString
        T_TD_PERCENTAGE.Text = dt4.Rows.Item(0).Item("TD_Percentage").ToString
        T_TABLE_PERCENTAGE.Text = dt4.Rows.Item(0).Item("Table_Percentage").ToString
        If dt4.Rows.Item(0).Item("Laser").ToString.Trim = "1" Then

            CB_LASER.Checked = True

        Else
            CB_LASER.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Turns each character into the two-digit uppercase hex form of its Asc code, e.g. "Hi" gives
    ''' "4869". Characters whose code is above 255 give more than two digits, and an empty input
    ''' returns "".
    ''' </summary>
    Function StringToHex(ByVal input As String) As String
        Dim output As String = ""
        For Each c As Char In input
            output &= Asc(c).ToString("X2")
        Next
        Return output
    End Function


    ''' <summary>
    ''' Applies the language and layout, prepares the connection and main-form settings, fills the
    ''' group and warehouse lists, then reserves the next PO number.
    ''' </summary>
    Private Sub Frm_Operations_PO_Gems_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlConnection
        ' The connection string is the first entry of the application's appSettings.
        con.ConnectionString = (System.Configuration.ConfigurationManager.AppSettings.Get(0))
        PO_Directory = Frm_Main.PO_Directory
        Stone_Directory = Frm_Main.Stones_Directory

        Certificate_Flag = "0"

        ' Entry_Date is fixed once here and later written into the inserted Purchase_Order row.
        Entry_Date = Now()
        Save_Flag = "0"

        If Frm_Main.Inventory_PO_Secondary_Currency = "1" Then
            CB_Prices_Secondary_Currency.Visible = True

            If Frm_Main.Secondary_Currency_PO_Auto_Check.Trim = "1" Then
                CB_Prices_Secondary_Currency.Checked = True
            Else
                CB_Prices_Secondary_Currency.Checked = False
            End If

            CB_Prices_Secondary_Currency.Text = "Prices in " + Frm_Main.Secondary_Currency_Label

        Else
            CB_Prices_Secondary_Currency.Visible = False
            CB_Prices_Secondary_Currency.Checked = False

        End If

        ' With discounts turned off, the discount inputs and buttons are hidden and the total
        ' price boxes become editable, so totals are typed in directly.
        If Frm_Main.Gems_PO_Disable_Discount.Trim = "1" Then

            L_Disc_Cost.Visible = False
            L_Disc_Selling.Visible = False
            T_Purchase_Discount.Visible = False
            T_Selling_Discount.Visible = False

            CB_Update_Total_Cost.Visible = False

            CB_Update_Total_SELLING.Visible = False
            B_Cal_Discount.Visible = False
            B_Selling_Discount.Visible = False

            T_Total_Cost_Price_CT.ReadOnly = False
            T_Total_Selling_Price_CT.ReadOnly = False

        End If

        If Frm_Main.PO_Cost_To_Supplier = "1" Then
            CB_Add_Cost_To_Supplier.Checked = True

        Else
            CB_Add_Cost_To_Supplier.Checked = False

        End If

        ' The secondary-currency cost field is shown only when the secondary-currency feature is
        ' not "1" and the supplier default currency is "1".
        If Frm_Main.Secondary_Currency_Feature = "1" Or Not (Frm_Main.Supplier_Default_Currency = "1") Then

            L_Equivalent_Cost_Secondary.Visible = False
            T_Equivalent_Cost_Secondary_Currency.Visible = False

        End If

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True

        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If



        ' The warehouse can't be changed only when general warehouse updates are "OFF" and dynamic
        ' warehouses are not 1; either setting alone keeps it enabled.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Not (Frm_Main.Dynamic_Warehouse = 1) Then
            CB_Warehouse.Enabled = False

        Else
            CB_Warehouse.Enabled = True
        End If

        CB_Group.Items.Clear()
        sql = " select Item_Group FROM Setup_Item_Group where delete_Flag='0' Order by Item_Group asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt4 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt4)
        con.Close()
        DG_TEMP.DataSource = dt4
        Try
            Dim j As Integer = 0
            ' The loop stops when j reaches Rows.Count - 1, so the grid's last row is never added.
            ' Any exception while reading a cell, such as when that stop value is already behind
            ' j, ends the fill through the empty Catch.
            Do
                CB_Group.Items.Add(DG_TEMP.Item(0, j).Value.ToString())
                j = j + 1
            Loop Until j = DG_TEMP.Rows.Count - 1
        Catch ex As Exception

        End Try

        CB_Warehouse.Items.Clear()
        ' Binding a DataSource changes the selected item, so the default warehouse text is set
        ' again afterwards.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()

        ' The default comes from the main form; Load_Existing_Barcode sets this box again from the
        ' stored row when it runs.
        If Frm_Main.Sell_Stone_Per_Piece = "1" Then
            CB_Sell_By_Piece.Checked = True

        Else
            CB_Sell_By_Piece.Checked = False

        End If

        ' Must run after Entry_Date and the warehouse text are set, because Load_PO_Number writes
        ' both into the new Purchase_Order row.
        Load_PO_Number()
        load_drop_down_lists()

    End Sub


    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click

    End Sub

    Private Sub T_Cachette_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Cachette_Number.TextChanged

    End Sub

    Private Sub CB_Finish_Cut_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Finish_Cut.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Computes the next PO number as the largest undeleted PO_ID plus one and inserts a
    ''' Purchase_Order row of type 'Stones' with it right away, so later calls see the higher
    ''' maximum.
    ''' </summary>
    Public Sub Load_PO_Number()
        Try

            sql = " Select Max(PO_ID) FROM Purchase_Order where delete_flag='0' "

            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt12 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt12)
            con.Close()
            DG_TEMP.DataSource = dt12

            ' For example, a maximum of 250 gives 251. With no undeleted rows, Max returns null,
            ' the empty string fails CInt, and the Catch uses "101".
            T_PO_ID.Text = CInt(DG_TEMP.Item(0, 0).Value.ToString()) + 1
        Catch ex As Exception
            T_PO_ID.Text = "101"
            ' Closes the connection the failed query may have left open, so the insert below can
            ' open it again.
            con.Close()

        End Try
        sql = "Insert into Purchase_Order (Warehouse,PO_ID,Entry_Date,PO_Type,Modified_By,Delete_Flag) Values (@Warehouse,@PO_ID,@Entry_Date,'Stones',@Modified_By,'0')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text & "")
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text & "")
        ' The date is concatenated into a string, so it is formatted with the current culture
        ' before SQL Server converts it.
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

    End Sub


End Class
