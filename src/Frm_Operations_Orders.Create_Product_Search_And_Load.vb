' Creates, edits, searches and opens manufacturing orders kept in the product table, and fills the
' form's dropdown lists. On form load the code builds the connection, fills the dropdowns, runs
' the pending-order search and hides the details tab. A click on a search row reloads that order
' through Load_Product_Main, Load_VAT_Percentage and Load_Details and shows the details tab. The
' create button inserts a new order. All methods share the form-level con, cmd, adp and sql
' objects, and P_ID, set by the insert or by a row click, is the key for every later update.
Imports SyriLix.GlobalAccessLocalization
Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports SyriLix.ControlCustomizer
Imports System.Configuration
Imports Seagull.BarTender.Print
Imports System.Runtime.CompilerServices
Partial Public Class Frm_Operations_Orders
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button caption acts as the mode flag: "CREATE ORDER" inserts a new row, and any other
    ''' caption updates the existing row identified by P_ID.
    ''' </summary>
    Private Sub B_Create_Product_Click(sender As Object, e As EventArgs) Handles B_Create_Product.Click
        If B_Create_Product.Text = "CREATE ORDER" Then
            ' A new order is stamped with the current time and always starts at quantity 1.
            Entry_Date = Now
            T_QTY.Text = "1"
            ' Each check exits before any database work, so a failed check writes nothing.
            If Client_Id = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Client Is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            If CB_Warehouse.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Warehouse Is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            If T_Description_Job.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Description Is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            ' The serial number is required only when the Repair_Serial_Mandatory setting trims to
            ' "1".
            If Frm_Main.Repair_Serial_Mandatory.Trim = "1" And T_Serial_Number.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Serial Number is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If


            ' Sets VAT_Percentage for the chosen client before the row exists, so Load_Details
            ' further down can use it.
            Load_VAT_Percentage()

            ' The fixed values Type 'Manufacturing Order', Status 'Pending' and Delete_Flag '0'
            ' match the filters in Search_Pending_Orders_Query, so a new order shows up in the
            ' pending search. SCOPE_IDENTITY returns the new ID to ExecuteScalar.
            sql = "Insert into product (
                  Expected_Delivery_Date,Serial_number,Warehouse, Type, Entry_Date, Prefix, Ref, Ref_Number, Client_Id, Product, Qty, Description, Image, Status, Delete_Flag, Paid_Amount, Delivery_Status, Total_Selling_Price, modified_by, Employee) Values ( @Expected_Delivery_Date,@Serial_number,@Warehouse,'Manufacturing Order',@Entry_Date,'RM',@Ref,@Ref_Number,@Client_Id,'Manufacturing order',@Qty,@Description,@Image,'Pending','0','0','Pending','0',@modified_by,@Employee) ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Expected_Delivery_Date", SqlDbType.NVarChar).Value = DTP_Expected_Delivery_Date.Text
            cmd.Parameters.Add("@Serial_number", SqlDbType.NVarChar).Value = T_Serial_Number.Text
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            ' If(x, "") passes an empty string when the form field is Nothing.
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = If(Entry_Date, "")
            cmd.Parameters.Add("@Ref", SqlDbType.NVarChar).Value = If(Next_Ref, "")
            cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = T_Ref_Number.Text
            cmd.Parameters.Add("@Client_Id", SqlDbType.NVarChar).Value = If(Client_Id, "")
            cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = T_QTY.Text
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description_Job.Text
            cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = If(File_Name, "")
            cmd.Parameters.Add("@modified_by", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = CB_S_Employee.Text
            con.Open()
            ' P_ID now holds the new identity value, which the image update below and all later
            ' updates key on.
            P_ID = cmd.ExecuteScalar()
            con.Close()
            ' Changing the caption sends the next click into the update branch.
            B_Create_Product.Text = "Update Order Details".ToUpper
            ' The picture is stored in a second statement because it needs the ID returned by the
            ' insert.
            If PB_Gallery1.BackgroundImage IsNot Nothing Then

                sql = " Update product set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                Dim PIC As New MemoryStream
                ' Works on a copy of the picture, so disposing bmp below leaves the picture box
                ' image intact.
                Dim bmp As New Bitmap(PB_Gallery1.BackgroundImage)
                Dim Resized_Image As Image
                ' The compressing resize is used only when Compress_Images is "1". Both variants
                ' get the same 1.0 argument.
                If Frm_Main.Compress_Images <> "1" Then
                    Resized_Image = Cls_Other_Functions.ResizeAndPadImage(bmp, 1.0)
                Else
                    Resized_Image = Cls_Other_Functions.ResizeAndPadImageWithCompression(bmp, 1.0, 500)
                End If
                ' The image is encoded as JPEG bytes and sent as an Image-typed parameter.
                Resized_Image.Save(PIC, System.Drawing.Imaging.ImageFormat.Jpeg)
                con.Open()
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = P_ID
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = PIC.ToArray
                cmd.ExecuteNonQuery()
                con.Close()
                Resized_Image.Dispose()
                bmp.Dispose()
                PIC.Dispose()

            End If
            Load_Details()
            P_Product.Visible = True
            P_Product_Totals.Visible = True
        Else
            ' The update branch changes only serial, client, description, expected date and
            ' employee. Warehouse, quantity and reference keep their inserted values.
            sql = " Update product set
                            Serial_number=@Serial_number,
                              Client_Id=@Client_ID,
                                Description=@Description,Expected_Delivery_Date=@Expected_Delivery_Date,Employee=@Employee
                            Where ID=@ID  "
            con.Open()
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = P_ID
            cmd.Parameters.Add("@Serial_number", SqlDbType.NVarChar).Value = T_Serial_Number.Text
            cmd.Parameters.Add("@Client_ID", SqlDbType.NVarChar).Value = Client_Id
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description_Job.Text
            cmd.Parameters.Add("@Expected_Delivery_Date", SqlDbType.NVarChar).Value = DTP_Expected_Delivery_Date.Text
            cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = CB_S_Employee.Text
            cmd.ExecuteNonQuery()
            con.Close()

            ' Image_DB is rewritten only when a picture is present. Clearing the picture box
            ' therefore leaves the stored image unchanged.
            If PB_Gallery1.BackgroundImage IsNot Nothing Then

                sql = " Update product set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                Dim PIC As New MemoryStream
                Dim bmp As New Bitmap(PB_Gallery1.BackgroundImage)
                Dim Resized_Image As Image
                If Frm_Main.Compress_Images <> "1" Then
                    Resized_Image = Cls_Other_Functions.ResizeAndPadImage(bmp, 1.0)
                Else
                    Resized_Image = Cls_Other_Functions.ResizeAndPadImageWithCompression(bmp, 1.0, 500)
                End If
                Resized_Image.Save(PIC, System.Drawing.Imaging.ImageFormat.Jpeg)
                con.Open()
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = P_ID
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = PIC.ToArray
                cmd.ExecuteNonQuery()
                con.Close()
                Resized_Image.Dispose()
                bmp.Dispose()
                PIC.Dispose()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Reads the selected row instead of e, so the search code can call this handler with Nothing
    ''' arguments. A click on the grid's last row, which the code treats as the empty new-row, does
    ''' nothing.
    ''' </summary>
    Private Sub DG_Products_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Products.CellContentClick
        If DG_Products.SelectedRows(0).Index = DG_Products.RowCount - 1 Then
            Exit Sub
        End If
        ' Adds back the details tab that form load removed, and hides the summary tab further
        ' down.
        TC_Production.Controls.Add(TP_Details)
        TP_Details.Show()
        ' Column 2, hidden by the search, is read as the order key.
        P_ID = DG_Products(2, DG_Products.SelectedRows(0).Index).Value.ToString
        Load_Product_Main()
        Load_VAT_Percentage()
        Load_Details()
        B_Create_Product.Text = "Update Order Details".ToUpper
        B_Delete_Product.Visible = True
        P_Product.Visible = True
        P_Product_Totals.Visible = True
        TC_Production.Controls.Remove(TP_Summary)
        TC_Production.SelectTab(TP_Details)
        ' This choice overrides the unconditional show above, so delete is visible only when
        ' OP_Repair_Price_Update is "ON".
        If Frm_Main.OP_Repair_Price_Update = "ON" Then
            B_Delete_Product.Visible = True
        Else
            B_Delete_Product.Visible = False
        End If
        ' Writes the picker text back right after loading. The stored expected date is therefore
        ' replaced by the short-date text that Load_Product_Main put into the picker.
        sql = "Update product set Expected_Delivery_Date = @Expected_Delivery_Date  where id= @ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Expected_Delivery_Date", SqlDbType.NVarChar).Value = DTP_Expected_Delivery_Date.Text
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = If(P_ID, "")
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub
    ''' <summary>
    ''' Loads one non-deleted order joined to its client. Values are read by column position, so the
    ''' select list order must stay in step with the indexes 0 to 18 below.
    ''' </summary>
    Sub Load_Product_Main()
        sql = " select Client_ID, Ref_Number, Qty, Description, Status, Prefix,   Total_Cost_Price, Total_Selling_Price,
        C.Mobile, Entry_Date, Email, P.Serial_Number, Expected_Delivery_Date, Image_DB,C.Name,C.Address,C.Town, C.State, C.PostCode 
          FROM Product p, Clients C where C.id=p.Client_ID And P.ID=@ID and p.delete_Flag='0'  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = If(P_ID, "")
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        ' Index 13 (Image_DB) is skipped in the sequence and decoded at the end of the method.
        Cls_Grid_Picture_Column.Add(DG_Temp, "Image_DB")
        Client_Id = DG_Temp(0, 0).Value.ToString
        T_Ref_Number.Text = DG_Temp(1, 0).Value.ToString
        T_QTY.Text = DG_Temp(2, 0).Value.ToString
        T_Description_Job.Text = DG_Temp(3, 0).Value.ToString
        CB_Product_Status.Text = DG_Temp(4, 0).Value.ToString
        Prefix = DG_Temp(5, 0).Value.ToString
        T_Total_Cost_Price.Text = DG_Temp(6, 0).Value.ToString
        T_Total_Selling_Price.Text = DG_Temp(7, 0).Value.ToString
        Mobile = DG_Temp(8, 0).Value.ToString
        Entry_Date = DG_Temp(9, 0).Value.ToString
        Email = DG_Temp(10, 0).Value.ToString
        T_Serial_Number.Text = DG_Temp(11, 0).Value.ToString
        DTP_Expected_Delivery_Date.Text = String.Format("{0:d}", DG_Temp(12, 0).Value)
        ' A blank cost is shown as "0".
        If T_Total_Cost_Price.Text = "" Then T_Total_Cost_Price.Text = "0"
        T_Client_Name.Text = DG_Temp(14, 0).Value.ToString
        ' Builds a multi-line address from Address plus Town, State and PostCode, adding each on a
        ' new line only when it is not blank. For example, "12 Hill Rd", a blank town, "North" and
        ' "AB1" give three lines: "12 Hill Rd", "North", "AB1".
        Address = DG_Temp(15, 0).Value.ToString
        If DG_Temp(16, 0).Value.ToString.Trim <> "" Then
            Address &= vbCrLf & DG_Temp(16, 0).Value.ToString
        End If
        If DG_Temp(17, 0).Value.ToString.Trim <> "" Then
            Address &= vbCrLf & DG_Temp(17, 0).Value.ToString
        End If
        If DG_Temp(18, 0).Value.ToString.Trim <> "" Then
            Address &= vbCrLf & DG_Temp(18, 0).Value.ToString
        End If


        ' A null image cannot be cast to Byte(), so the catch clears the picture. New Bitmap
        ' copies the decoded image, so the copy stays valid after Img and the stream are disposed.
        Try
            Dim ms As New MemoryStream(CType(DG_Temp(13, 0).Value, Byte()))
            Using Img As Image = Image.FromStream(ms)
                PB_Gallery1.BackgroundImage = New Bitmap(Img)
            End Using
            ms.Dispose()
        Catch ex As Exception
            PB_Gallery1.BackgroundImage = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs the search. If exactly one order matches (RowCount 2, counting the trailing new-row),
    ''' that order is opened directly.
    ''' </summary>
    Private Sub B_Search_Remodel_Click(sender As Object, e As EventArgs) Handles B_Search_Remodel.Click
        Search_Pending_Orders_Query()
        If DG_Products.RowCount = 2 Then
            DG_Products_CellContentClick(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Lists pending, non-deleted manufacturing orders with their client. Each optional filter is
    ''' added only when its field is filled. All five parameters are added every time, and those the
    ''' final text does not reference go unused.
    ''' </summary>
    Sub Search_Pending_Orders_Query()
        sql = " Select  Image_DB,p.ID, 
        p.Ref_Number, CC.Name,
        p.Entry_Date As [Received_Date], p.Expected_Delivery_Date, Modified_by, P.Description, P.Serial_Number, p.employee As [Employee]
        from product P ,Clients CC 
        where CC.id = P.Client_ID  and P.status='Pending' 
        and p.Delete_Flag='0' 
        and p.type='Manufacturing Order' 
                  "
        If CB_Warehouse.Text <> "" Then
            sql &= " and P.Warehouse=@Warehouse "
        End If
        If T_Name_Mobile.Text <> "" Then
            ' Matches the typed text anywhere inside the client name or the mobile number.
            sql &= " and (CC.Name like '%' + @Name_Mobile + '%' or CC.Mobile like '%' + @Name_Mobile + '%')  "
        End If
        If T_MO_Reference.Text <> "" Then
            ' The MO reference box is matched against the product ID, not against Ref_Number.
            sql &= " and p.ID =@MO_Reference "
        End If
        If T_MO_Serial.Text <> "" Then
            sql &= " and P.Serial_Number=@MO_Serial "
        End If
        If CB_S_Employee_Filter.Text <> "" Then
            sql &= " and p.employee=@Employee "
        End If
        sql &= "order by P.ID asc"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        cmd.Parameters.Add("@Name_Mobile", SqlDbType.NVarChar).Value = T_Name_Mobile.Text
        cmd.Parameters.Add("@MO_Reference", SqlDbType.NVarChar).Value = T_MO_Reference.Text
        cmd.Parameters.Add("@MO_Serial", SqlDbType.NVarChar).Value = T_MO_Serial.Text
        cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = CB_S_Employee_Filter.Text
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Products.DataSource = dt
        Cls_Grid_Picture_Column.Add(DG_Products, "Image_DB")
        DG_Products.Columns(0).Width = 100
        DG_Products.Columns(1).Width = 100
        DG_Products.Columns(2).Visible = False
        ' Greys rows whose date in column 5 is more than Repair_Days days before today. With
        ' Repair_Days "7", a row dated eight days ago is greyed and one dated six days ago is not.
        ' An unparseable date skips that row only. The outer catch ends the loop on any other
        ' error, such as an empty grid.
        Try
            Dim i As Integer = 0
            Do
                If Repair_Days <> "" Then
                    Dim Retrieved_Color As String = DG_Products(6, i).Value.ToString
                    Try
                        If CDate(DG_Products(5, i).Value.ToString) < Today.AddDays(-CInt(Repair_Days)) Then
                            DG_Products.Rows.Item(i).DefaultCellStyle.BackColor = Color.LightGray
                            DG_Products.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Black
                        End If
                    Catch
                    End Try
                End If
                ' The loop stops before the grid's last row, which is treated as the empty
                ' new-row.
                i += 1
            Loop Until i = DG_Products.RowCount - 1
        Catch
        End Try
        ' Column 1 is cast to an image column and stretched to fit its cell.
        CType(DG_Products.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
    End Sub
    Private Sub T_Total_Cost_Stones_TextChanged(sender As Object, e As EventArgs) Handles T_Cost_Price_Stones.TextChanged
    End Sub

    ''' <summary>
    ''' Only when VAT_Type is "Country" is VAT looked up from the client's country in
    ''' Setup_Country_Map, using the first row returned. No matching row, any error, or any other
    ''' VAT type sets "0".
    ''' </summary>
    Sub Load_VAT_Percentage()
        If Frm_Main.VAT_Type = "Country" Then
            Try
                sql = "Select VAT from Setup_Country_Map SC Where Country in
            (Select Country from Clients where id =@Client_Id ) "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Client_Id", SqlDbType.NVarChar).Value = If(Client_Id, "")
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                If dt.Rows.Count = 0 Then
                    VAT_Percentage = "0"
                Else
                    VAT_Percentage = dt.Rows(0)("VAT")
                End If
            Catch
                VAT_Percentage = "0"
            End Try
        Else
            VAT_Percentage = "0"
        End If
    End Sub
    ''' <summary>
    ''' Fills the form's dropdowns. The service types and employees pass through the hidden grids
    ''' DG_Temp and DG_DROP, and their loops stop before each grid's last row. Errors inside each
    ''' loop are swallowed, so one failing list does not stop the others.
    ''' </summary>
    Sub Load_Drop_Down_list()
        CB_Type_Of_Service.Items.Clear()
        sql = " select Type_Service FROM Setup_Type_Service order by Type_Service Asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        Try
            Dim i As Integer = 0
            Do
                CB_Type_Of_Service.Items.Add(DG_Temp(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch

        End Try
        Try
            ' When exactly one service type exists (grid RowCount 2), it is selected
            ' automatically.
            If DG_Temp.RowCount = 2 Then CB_Type_Of_Service.Text = DG_Temp(0, 0).Value.ToString
        Catch

        End Try

        CB_S_Employee_Filter.Items.Clear()
        sql = " select Employee FROM Setup_Employee where delete_Flag='0' order by employee asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt5 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt5)
        con.Close()
        DG_DROP.DataSource = dt5
        Try
            Dim i As Integer = 0
            Do
                CB_S_Employee_Filter.Items.Add(DG_DROP(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_DROP.Rows.Count - 1
        Catch

        End Try

        ' The same employee query runs a second time to fill the assignment combo separately from
        ' the filter combo.
        CB_S_Employee.Items.Clear()
        sql = " select Employee FROM Setup_Employee where delete_Flag='0' order by employee asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt4 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt4)
        con.Close()
        DG_DROP.DataSource = dt4
        Try
            Dim i As Integer = 0
            Do
                CB_S_Employee.Items.Add(DG_DROP(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_DROP.Rows.Count - 1
        Catch

        End Try


        ' Colours, clarities and stone names are read straight from the DataTable, so these loops
        ' run up to Rows.Count. Each combo is cleared only when rows came back. With an empty
        ' table, the first index fails, the error is caught and the combo keeps its previous
        ' items.
        Try
            sql = " select Diamond_Color FROM Setup_Diamond_Color  Order by ID asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            If dt1.Rows.Count > 0 Then
                CB_Color.Items.Clear()
            End If
            Try
                Dim i As Integer = 0
                Do
                    CB_Color.Items.Add(dt1.Rows(i).Item(0).ToString)
                    i += 1
                Loop Until i = dt1.Rows.Count
            Catch

            End Try
        Catch

        End Try
        Try
            sql = " select Diamond_Clarity FROM Setup_Diamond_Clarity  Order by ID asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            If dt2.Rows.Count > 0 Then
                CB_Clarity.Items.Clear()
            End If
            Try
                Dim i As Integer = 0
                Do
                    CB_Clarity.Items.Add(dt2.Rows(i).Item(0).ToString)
                    i += 1
                Loop Until i = dt2.Rows.Count
            Catch
            End Try

        Catch

        End Try

        ' The stone list is cleared unconditionally here, so an empty result leaves it empty.
        CB_Stone_Name.Items.Clear()
        Try
            sql = " select Name FROM Setup_Stone_Names  Order by Name asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            If dt2.Rows.Count > 0 Then
                CB_Stone_Name.Items.Clear()
            End If
            Try
                Dim i As Integer = 0
                Do
                    CB_Stone_Name.Items.Add(dt2.Rows(i).Item(0).ToString)
                    i += 1
                Loop Until i = dt2.Rows.Count
            Catch
            End Try

        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Swallows character code 39, the apostrophe, so it never reaches the box. Enter starts the
    ''' search.
    ''' </summary>
    Private Sub T_Name_Mobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Name_Mobile.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Remodel_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same key handling as the name box, applied to the MO reference box.
    ''' </summary>
    Private Sub T_MO_Reference_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_MO_Reference.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Remodel_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same key handling again, for the MO serial box.
    ''' </summary>
    Private Sub T_MO_Serial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_MO_Serial.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Remodel_Click(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Language, layout and hover translations are applied before any data is loaded.
    ''' </summary>
    Private Sub Frm_Operations_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Switch language based on Default_Language
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlClient.SqlConnection()
        ' The connection string is the first entry of appSettings.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Store_Directory = Frm_Main.Repair_Order_Directory
        Repair_Days = Frm_Main.Repair_Order_Highlight_Repairs_Days
        ' When Bill_Repairs is "1", the push-to-sales button is shown and the save button is
        ' relabelled for billing.
        If Frm_Main.Bill_Repairs = "1" Then
            B_PUSH_SALES.Visible = True
            B_Save_Close.Text = "SAVE && CLOSE BILL"
        Else
            B_PUSH_SALES.Visible = False
            B_Save_Close.Text = "SAVE"
        End If
        trigger_Gold_Cost = 0

        ' The default warehouse is set both before and after binding, because assigning DataSource
        ' changes the selected text.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        ' The warehouse box is locked only when Gen_Update_Warehouse is "OFF" and
        ' Dynamic_Warehouse is not 1.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' The dropdowns are filled before the first search, which reads the warehouse and employee
        ' filter texts. The default warehouse therefore already filters the initial result list.
        Load_Drop_Down_list()
        Search_Pending_Orders_Query()
        ' The details tab stays hidden until a search row is clicked, which adds it back.
        TC_Production.Controls.Remove(TP_Details)
    End Sub
End Class
