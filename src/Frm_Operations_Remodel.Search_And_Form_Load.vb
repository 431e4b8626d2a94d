' Loads data for a remodel-order form: the form's startup code, a search list of pending remodel
' orders, the detail of a single order, the VAT rate for the current client, and the drop-down
' lists. All database work shares the class-level con, cmd, adp and sql fields, so each method
' overwrites the previous command and adapter. The Load handler must set the connection string
' before the list loading and the first search run. Load_Product_Main reads the fields P_ID and
' Client_Id and fills them in, and Load_VAT_Percentage then uses Client_Id.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Configuration

Partial Public Class Frm_Operations_Remodel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the detail controls and fields for the order whose ID is in P_ID, joined to its
    ''' client, reading the first result row from DG_Temp by column position.
    ''' </summary>
    Public Sub Load_Product_Main()

        sql = " select Client_ID, Ref_Number, Qty, Description, Status, Prefix,   Total_Cost_Price, Total_Selling_Price,
        C.Mobile, Entry_Date, Email, P.Serial_Number, Expected_Delivery_Date, Image_DB,C.Name,C.Address,C.Town, C.State, C.PostCode 
          FROM Product p, Clients C where C.id=p.Client_ID And P.ID=@P_ID and p.delete_Flag='0'  "

        cmd = New SqlCommand(sql, con)
        ' A Nothing P_ID is sent as an empty string instead of a null parameter.
        cmd.Parameters.AddWithValue("@P_ID", If(P_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim ds_Main As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_Main)
        con.Close()

        ' The cells are read by index, so the indexes below must match the order of the SELECT
        ' list; reordering the query shifts every field.
        DG_Temp.DataSource = ds_Main
        Cls_Grid_Picture_Column.Add(DG_Temp, "Image_DB")
        Client_Id = DG_Temp.Item(0, 0).Value.ToString
        T_Ref_Number.Text = DG_Temp.Item(1, 0).Value.ToString




        T_QTY.Text = DG_Temp.Item(2, 0).Value.ToString
        T_Description_Job.Text = DG_Temp.Item(3, 0).Value.ToString
        CB_Product_Status.Text = DG_Temp.Item(4, 0).Value.ToString
        Prefix = DG_Temp.Item(5, 0).Value.ToString
        T_Total_Cost_Price.Text = DG_Temp.Item(6, 0).Value.ToString
        T_Total_Selling_Price.Text = DG_Temp.Item(7, 0).Value.ToString
        Mobile = DG_Temp.Item(8, 0).Value.ToString
        Entry_Date = DG_Temp.Item(9, 0).Value.ToString
        Email = DG_Temp.Item(10, 0).Value.ToString
        T_Serial_Number.Text = DG_Temp.Item(11, 0).Value.ToString
        DTP_Expected_Delivery_Date.Text = String.Format("{0:d}", DG_Temp.Item(12, 0).Value)
        ' An empty cost becomes "0" only after the raw value has been copied into the box.
        If T_Total_Cost_Price.Text = "" Then T_Total_Cost_Price.Text = "0"
        T_Client_Name.Text = DG_Temp.Item(14, 0).Value.ToString

        ' Town, State and PostCode are each added on a new line only if they are not blank. For
        ' example, "1 High St", "Leeds", "", "LS1" gives three lines with State left out.
        Address = DG_Temp.Item(15, 0).Value.ToString

        If DG_Temp.Item(16, 0).Value.ToString.Trim() <> "" Then Address &= vbNewLine & DG_Temp.Item(16, 0).Value.ToString
        If DG_Temp.Item(17, 0).Value.ToString.Trim() <> "" Then Address &= vbNewLine & DG_Temp.Item(17, 0).Value.ToString
        If DG_Temp.Item(18, 0).Value.ToString.Trim() <> "" Then Address &= vbNewLine & DG_Temp.Item(18, 0).Value.ToString

        Try
            ' Any failure here clears the picture instead of raising an error, including a DBNull
            ' image that fails the Byte() cast or bytes that are not a valid image.
            Dim ms1 As New MemoryStream(DirectCast(DG_Temp.Item(13, 0).Value, Byte()))
            Using img = Image.FromStream(ms1)
                ' The image is copied into a new Bitmap so the stream and the decoded image can be
                ' disposed while the picture box keeps its own copy.
                PB_Gallery1.BackgroundImage = New Bitmap(img)
            End Using
            ms1.Dispose()
        Catch

            PB_Gallery1.BackgroundImage = Nothing


        End Try


    End Sub


    Private Sub B_Search_Remodel_Click(sender As Object, e As EventArgs) Handles B_Search_Remodel.Click
        Search_Pending_Orders_Query()
        ' A row count of 2 means one result plus the grid's trailing entry row, the same count the
        ' loops to RowCount - 2 assume, so a single match opens straight away.
        If DG_Products.RowCount = 2 Then
            DG_Products_CellContentClick(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Builds the pending remodel-order query, adding one filter clause for each non-empty search
    ''' box, binds the result to DG_Products, then styles the columns and shades overdue rows.
    ''' </summary>
    Public Sub Search_Pending_Orders_Query()

        sql = " Select  Image_DB,p.ID, 
        p.Ref_Number, CC.Name,
        p.Entry_Date As [Received_Date], p.Expected_Delivery_Date, Modified_by, P.Description, P.Serial_Number, p.employee As [Employee]
        from product P ,Clients CC 
        where CC.id = P.Client_ID  and P.status='Pending' 
        and p.Delete_Flag='0' 
        and p.type='Remodel Order' 
                  "
        If CB_Warehouse.Text <> "" Then
            sql &= " and P.Warehouse=@Warehouse "
        End If

        ' The wildcards are joined inside SQL so the typed text stays a parameter. For example,
        ' "Ann" matches a name such as "Joanne" or any mobile number containing it.
        If T_Name_Mobile.Text <> "" Then sql &= " and (CC.Name like '%' + @Name_Mobile + '%' or CC.Mobile like '%' + @Name_Mobile + '%')  "

        If T_MO_Reference.Text <> "" Then sql &= " and p.ID =@MO_Reference "
        If CB_S_Employee_Filter.Text <> "" Then sql &= " and p.employee=@Employee "

        If T_MO_Serial.Text <> "" Then sql &= " and P.Serial_Number=@MO_Serial "

        sql &= "order by P.ID asc"
        cmd = New SqlCommand(sql, con)
        ' All five parameters are added on every run; a parameter whose clause was not appended is
        ' simply not referenced by the query.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Name_Mobile", T_Name_Mobile.Text)
        cmd.Parameters.AddWithValue("@MO_Reference", T_MO_Reference.Text)
        cmd.Parameters.AddWithValue("@Employee", CB_S_Employee_Filter.Text)
        cmd.Parameters.AddWithValue("@MO_Serial", T_MO_Serial.Text)
        adp = New SqlDataAdapter(cmd)
        Dim ds_Main As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds_Main)
        Finally
            con.Close()
        End Try
        DG_Products.DataSource = ds_Main
        ' Mono's grid makes no column for a byte() field (Windows makes an image column after the designer's Column1): add it empty.
        Cls_Grid_Picture_Column.Add(DG_Products, "Image_DB")

        DG_Products.Columns(0).Width = 100

        DG_Products.Columns(1).Width = 100
        DG_Products.Columns(2).Visible = False
        Dim days_Diff As String
        Dim today_Date As Date
        Try
            ' Shading only happens when Repair_Days is set. For example, with "7", a row whose
            ' column-5 date is earlier than seven days before today turns light grey.
            For i = 0 To DG_Products.RowCount - 2
                If Repair_Days <> "" Then

                    days_Diff = DG_Products.Item(6, i).Value.ToString
                    today_Date = Today
                    ' The Catch wraps the whole loop, so a date that cannot be converted stops
                    ' shading for that row and for every row after it.
                    If CDate(DG_Products.Item(5, i).Value.ToString) < today_Date.AddDays(-CInt(Repair_Days)) Then
                        DG_Products.Rows(i).DefaultCellStyle.BackColor = Color.LightGray
                        DG_Products.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    End If
                End If
            Next
        Catch
        End Try
        'Image
        DirectCast(DG_Products.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
    End Sub


    Private Sub T_Total_Cost_Stones_TextChanged(sender As Object, e As EventArgs) Handles T_Cost_Price_Stones.TextChanged
    End Sub

    ''' <summary>
    ''' Sets VAT_Percentage from the client's country when VAT is country-based; in every other
    ''' case, and on any error or missing row, the rate is "0".
    ''' </summary>
    Public Sub Load_VAT_Percentage()

        If Frm_Main.VAT_Type = "Country" Then
            Try
                sql = "Select VAT from Setup_Country_Map SC Where Country in
            (Select Country from Clients where id =@Client_Id ) "
                ' Runs on the shared connection and the transaction field without opening or
                ' closing con, so the caller must already have con open.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
                adp = New SqlDataAdapter(cmd)
                Dim ds_main As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds_main)
                If ds_main.Rows.Count = 0 Then
                    VAT_Percentage = "0"
                Else
                    VAT_Percentage = ds_main.Rows(0)("VAT")
                End If
            Catch
                VAT_Percentage = "0"

            End Try
        Else
            VAT_Percentage = "0"

        End If


    End Sub


    ''' <summary>
    ''' Applies language and layout, points the connection at the first app setting, sets the
    ''' billing and warehouse options from Frm_Main, then loads the lists and runs the first search.
    ''' </summary>
    Private Sub Frm_Operations_Remodel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlConnection


        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Store_Directory = Frm_Main.Repair_Order_Directory
        Repair_Days = Frm_Main.Repair_Order_Highlight_Repairs_Days
        If Frm_Main.Bill_Repairs = "1" Then
            B_PUSH_SALES.Visible = True
            ' The doubled ampersand shows one "&" on the button instead of marking an access key.
            B_Save_Close.Text = "SAVE && CLOSE BILL"
        Else
            B_PUSH_SALES.Visible = False
            B_Save_Close.Text = "SAVE"
        End If

        trigger_Gold_Cost = 0
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True

        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        ' The warehouse box stays editable unless warehouse updates are "OFF" and dynamic
        ' warehouses are also off.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False

        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' The text is set again because binding the DataSource replaces the text set earlier.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        Load_Drop_Down_list()
        Search_Pending_Orders_Query()

        ' The details tab is taken out of the tab control, so only the other tabs show when the
        ' form loads.
        TC_Production.Controls.Remove(TP_Details)

    End Sub
    ''' <summary>
    ''' Fills the employee, service-type, diamond colour, clarity and stone-name drop-downs.
    ''' Grid-bound lists loop to Rows.Count - 2 to skip the trailing entry row, while lists read
    ''' straight from a DataTable loop to Rows.Count - 1.
    ''' </summary>
    Public Sub Load_Drop_Down_list()
        CB_S_Employee.Items.Clear()
        sql = " select Employee FROM Setup_Employee where delete_Flag='0' order by employee asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds_Employee As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_Employee)
        con.Close()
        DG_DROP.DataSource = ds_Employee
        Try
            For i = 0 To DG_DROP.Rows.Count - 2
                CB_S_Employee.Items.Add(DG_DROP.Item(0, i).Value.ToString)
            Next
        Catch
        End Try
        CB_S_Employee_Filter.Items.Clear()
        sql = " select Employee FROM Setup_Employee where delete_Flag='0' order by employee asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds_Employee_filter As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_Employee_filter)
        con.Close()
        DG_DROP.DataSource = ds_Employee_filter
        Try
            For i = 0 To DG_DROP.Rows.Count - 2
                CB_S_Employee_Filter.Items.Add(DG_DROP.Item(0, i).Value.ToString)
            Next
        Catch
        End Try
        CB_Type_Of_Service.Items.Clear()
        sql = " select Type_Service FROM Setup_Type_Service order by Type_Service Asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds_Type_Of_Service As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_Type_Of_Service)
        con.Close()
        ' DG_Temp is the same grid Load_Product_Main reads from, so binding it here replaces
        ' whatever order data it held.
        DG_Temp.DataSource = ds_Type_Of_Service
        Try
            For i = 0 To DG_Temp.Rows.Count - 2
                CB_Type_Of_Service.Items.Add(DG_Temp.Item(0, i).Value.ToString)

            Next
        Catch
        End Try
        Try
            ' When exactly one service type exists it is preselected.
            If DG_Temp.RowCount = 2 Then
                CB_Type_Of_Service.Text = DG_Temp.Item(0, 0).Value.ToString
            End If
        Catch
        End Try

        Try
            sql = " select Diamond_Color FROM Setup_Diamond_Color  Order by ID asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)


            Dim Select_Diamond_Color As New Data.DataTable


            con.Open()

            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(Select_Diamond_Color)


            con.Close()

            ' The colour list is cleared only when rows came back, so an empty result keeps the
            ' existing items; on a query error the Catch closes the connection.
            If Select_Diamond_Color.Rows.Count > 0 Then CB_Color.Items.Clear()
            Try
                For i = 0 To Select_Diamond_Color.Rows.Count - 1
                    CB_Color.Items.Add(Select_Diamond_Color.Rows(i)(0).ToString())
                Next
            Catch
            End Try
        Catch
            con.Close()
        End Try

        Try

            sql = " select Diamond_Clarity FROM Setup_Diamond_Clarity  Order by ID asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)


            Dim Select_Diamond_Clarity As New Data.DataTable


            con.Open()

            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(Select_Diamond_Clarity)


            con.Close()

            If Select_Diamond_Clarity.Rows.Count > 0 Then CB_Clarity.Items.Clear()
            Try
                For i = 0 To Select_Diamond_Clarity.Rows.Count - 1
                    CB_Clarity.Items.Add(Select_Diamond_Clarity.Rows(i)(0).ToString())
                Next
            Catch
            End Try
        Catch
            con.Close()
        End Try
        ' Unlike colour and clarity, the stone list is cleared even when the query fails or
        ' returns nothing.
        CB_Stone_Name.Items.Clear()
        Try
            sql = " select Name FROM Setup_Stone_Names  Order by Name asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)


            Dim Select_Stones As New Data.DataTable


            con.Open()

            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(Select_Stones)


            con.Close()
            If Select_Stones.Rows.Count > 0 Then CB_Stone_Name.Items.Clear()
            Try
                For i = 0 To Select_Stones.Rows.Count - 1
                    CB_Stone_Name.Items.Add(Select_Stones.Rows(i)(0).ToString())
                Next
            Catch
            End Try
        Catch
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Blocks the apostrophe (character code 39) in the box, and Enter runs the same search as the
    ''' button.
    ''' </summary>
    Private Sub T_Name_Mobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Name_Mobile.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Return Then

            B_Search_Remodel_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same key handling as the name/mobile box: apostrophe blocked, Enter searches.
    ''' </summary>
    Private Sub T_MO_Reference_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_MO_Reference.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Return Then

            B_Search_Remodel_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same key handling for the serial number box.
    ''' </summary>
    Private Sub T_MO_Serial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_MO_Serial.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Return Then

            B_Search_Remodel_Click(Nothing, Nothing)
        End If
    End Sub
End Class
