' Edits one online order: its header row in Online_Order_Main and its item rows in
' Online_Order_Details, each item with an optional JPEG picture. Load reads the connection string,
' fills the size list and, when Receiver is "Existing", loads the client and calls load_grid.
' B_CreateOrder_Click inserts or updates the header, and B_Add, B_Update and B_Delete change item
' rows. Each item change ends in load_grid, which refills the grid and recomputes and stores the
' order's total and delivery charge. All methods share the one connection con and reuse the sql,
' cmd and adp fields, opening and closing con around each command.
Imports System.Data.SqlClient
Imports System.IO

Public Class Frm_Operations_Online_Order
    Dim sql As String
    ''' <summary>
    ''' ID of the item row last picked in DG_CellContentClick. B_Update_Click and Button4_Click
    ''' write to the row with this ID, and Button4_Click does nothing while it is empty.
    ''' </summary>
    Dim DID As String
    ''' <summary>
    ''' Created and given its connection string in Load, so no database method works before Load has
    ''' run. Opening it while it is already open throws, which is why every command pairs Open with
    ''' Close.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' ID of the item row just inserted by the add button, read from SCOPE_IDENTITY() and then used
    ''' to attach that row's picture.
    ''' </summary>
    Public OD_ID As String
    Public PD_ID As String
    Public Bulk_ID As String
    Public SMS_BODY As String
    Public Client_Id As String
    Public Mobile As String
    Public Address As String
    ''' <summary>
    ''' Read as "New" or "Existing" by Load and B_CreateOrder_Click to choose between inserting and
    ''' updating the header. After a successful insert it becomes "Existing". With any other value
    ''' neither branch runs.
    ''' </summary>
    Public Receiver As String
    Public S_ID As String
    ''' <summary>
    ''' Client ID. Saving the order is refused while it is empty, and Load uses it to fetch the
    ''' client's name, mobile and address.
    ''' </summary>
    Public C_ID As String
    ''' <summary>
    ''' Path of the picked image file. Inside this class the name Directory means this field, not
    ''' System.IO.Directory.
    ''' </summary>
    Public Directory As String
    Public File_Name As String
    Public Country As String
    Dim Discount_Flag As String
    ''' <summary>
    ''' Sum of the prices of the order's undeleted items. Only load_grid sets it, and the delivery
    ''' charge handler adds the charge to it.
    ''' </summary>
    Dim Items_Total As Double
    Dim OpenFileDialog1 As New OpenFileDialog

    ''' <summary>
    ''' Shows the chosen file zoomed in the picture box. Directory and File_Name are set before
    ''' loading, so they keep the new values even if Image.FromFile throws. Any failure, such as a
    ''' file that is not an image, is swallowed and the picture stays as it was.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_utton2.Click

        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()

        Try
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            PB_Image.BackgroundImage = Image.FromFile(Directory)
            PB_Image.BackgroundImageLayout = ImageLayout.Zoom
        Catch

        End Try

    End Sub
    Private Sub T_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode.TextChanged


    End Sub
    Sub Retrieve_Item_Details_By_Barcode()

    End Sub
    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        Frm_Capture_Image.Receiver = "Online Order"
        Frm_Capture_Image.Show()

    End Sub

    ''' <summary>
    ''' The print form takes the order ID from T_Order_Number, so an order must be saved before
    ''' printing shows anything.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Frm_Print_Online_Order.O_ID = T_Order_Number.Text
        Frm_Print_Online_Order.Show()
    End Sub
    ''' <summary>
    ''' Each change of the charge sets the total to the items' total plus the charge, e.g. items
    ''' worth 100 and charge set to "4" give 104. An empty charge counts as 0. An empty total box
    ''' or a charge that is not a number leaves the total as shown.
    ''' </summary>
    Private Sub T_Delivery_Charge_TextChanged(sender As Object, e As EventArgs) Handles T_Delivery_Charge.TextChanged
        Dim Charge As Double = 0
        ' Items_Total stays 0 until load_grid runs, so before then the total becomes the charge
        ' alone. Writing the Double to Text formats it with the current culture.
        If Not T_Total.Text = "" And (T_Delivery_Charge.Text = "" OrElse Double.TryParse(T_Delivery_Charge.Text, Charge)) Then
            T_Total.Text = Items_Total + Charge
        End If
    End Sub
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on the grid's last row is ignored and leaves the edit fields and buttons as they
        ' were.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        Me.B_Delete.Visible = True
        Me.B_Update.Visible = True
        ' DID is taken from the hidden ID column, which load_grid keeps in the grid for this
        ' lookup.
        DID = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
        Me.CB_Type.Text = DG.Item("Type", DG.SelectedRows(0).Index).Value.ToString
        Me.T_Barcode.Text = DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString
        Me.T_Note.Text = DG.Item("Note", DG.SelectedRows(0).Index).Value.ToString
        Me.T_Price.Text = DG.Item("Price", DG.SelectedRows(0).Index).Value.ToString
        Me.T_Carat.Text = DG.Item("Carat", DG.SelectedRows(0).Index).Value.ToString
        Me.CB_Color.Text = DG.Item("Color", DG.SelectedRows(0).Index).Value.ToString
        Me.T_Description.Text = DG.Item("Description", DG.SelectedRows(0).Index).Value.ToString
        Me.CB_SIZE.Text = DG.Item("Size", DG.SelectedRows(0).Index).Value.ToString
        Me.CB_Chain_Type.Text = DG.Item("Chain_Type", DG.SelectedRows(0).Index).Value.ToString
        ' The flag is trimmed before comparing, so a stored "1 " also checks the box. Any other
        ' value, empty included, unchecks it.
        If DG.Item("Discount_Flag", DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
            CB_Discount.Checked = True
        Else
            CB_Discount.Checked = False
        End If
        Try
            Dim mstream As New System.IO.MemoryStream(CType(DG.Item("Image", DG.SelectedRows(0).Index).Value, Byte()))
            ' Image.FromStream needs its stream kept open for the image's lifetime, so the picture
            ' is copied into a new Bitmap before the stream is disposed. A NULL Image cell fails
            ' the cast to Byte() and goes to the Catch, which clears the picture.
            Me.PB_Image.BackgroundImage = New Bitmap(System.Drawing.Image.FromStream(mstream))
            mstream.Dispose()
        Catch
            Me.PB_Image.BackgroundImage = Nothing
        End Try
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs)
        If Not DID = "" Then

            ' Only the picture column is rewritten. Without a picture the stored image is left
            ' unchanged, but the success message below still shows.
            If Not PB_Image.BackgroundImage Is Nothing Then
                sql = " Update Online_Order_Details set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                Dim pic As New MemoryStream()
                ' The shown image is copied, then resized and padded by the helper. When
                ' Frm_Main.Compress_Images is "1" the compressing variant is used instead. The
                ' result is saved as JPEG into memory, and its bytes go to Image_DB.
                Dim B As New Bitmap(PB_Image.BackgroundImage)
                Dim NewImage As Image
                If Frm_Main.Compress_Images <> "1" Then
                    NewImage = Cls_Other_Functions.ResizeAndPadImage(B, 1)
                Else
                    NewImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(B, 1, 500)
                End If

                NewImage.Save(pic, System.Drawing.Imaging.ImageFormat.Jpeg)
                con.Open()
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DID
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = pic.ToArray
                cmd.ExecuteNonQuery()
                con.Close()
            End If
            Cls_Other_Functions.LocalizedMsgBox("Image Updated Successfully")
        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks for confirmation with No as the default button. On Yes it rewrites the item fields of
    ''' row DID, then its picture. The grid reload, field clearing and return to add mode run
    ''' whether or not the user confirmed.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        Dim OrderMsg = "Are you sure you want to Update the Item Entry ?"
        Dim StyleMsg = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
        Dim TitleMsg = "Confirm Update !"
        Dim DResultMsg = Cls_Other_Functions.LocalizedMsgBox(OrderMsg, StyleMsg, TitleMsg)
        If DResultMsg = MsgBoxResult.Yes Then
            ' The checkbox is stored as the text "1" or "0", which DG_CellContentClick reads back.
            If CB_Discount.Checked = True Then
                Discount_Flag = "1"
            Else
                Discount_Flag = "0"
            End If
            sql = " Update Online_Order_Details set Item_Type=@Item_Type,Barcode=@Barcode,
                    Note=@Note, Price=@Price, Carat=@Carat, Color=@Color, Size=@Size,Description=@Description,Chain_Type=@Chain_Type,Discount_flag=@Discount_flag
                    Where ID=@ID"
            con.Open()
            cmd = New SqlCommand(sql, con)
            ' Every value is sent as NVarChar text exactly as typed, Price included. Parameters
            ' that the statement does not name are ignored by it.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(DateAndTime.Now)
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
            cmd.Parameters.Add("@Item_Type", SqlDbType.NVarChar).Value = CB_Type.Text
            cmd.Parameters.Add("@Note", SqlDbType.NVarChar).Value = T_Note.Text
            cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = T_Price.Text
            cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat.Text
            cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_Color.Text
            cmd.Parameters.Add("@Size", SqlDbType.NVarChar).Value = CB_SIZE.Text
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = 0
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
            cmd.Parameters.Add("@Chain_Type", SqlDbType.NVarChar).Value = CB_Chain_Type.Text
            cmd.Parameters.Add("@Discount_flag", SqlDbType.NVarChar).Value = Discount_Flag
            ' Finally closes the connection even when the update throws, so the next Open does not
            ' find it still open. The exception still leaves the method, skipping the image step
            ' and the reload.
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            ' As in Button4_Click, a missing picture keeps the stored image rather than clearing
            ' it.
            If Not PB_Image.BackgroundImage Is Nothing Then
                sql = " Update Online_Order_Details set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                Dim pic As New MemoryStream()
                Dim B As New Bitmap(PB_Image.BackgroundImage)
                Dim NewImage As Image
                If Frm_Main.Compress_Images <> "1" Then
                    NewImage = Cls_Other_Functions.ResizeAndPadImage(B, 1)
                Else
                    NewImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(B, 1, 500)
                End If

                NewImage.Save(pic, System.Drawing.Imaging.ImageFormat.Jpeg)
                con.Open()
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DID
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = pic.ToArray
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        End If
        load_grid()
        Clear_Fields()
        Me.B_Delete.Visible = False
        Me.B_Update.Visible = False
        Me.B_Add.Visible = True

    End Sub

    ''' <summary>
    ''' Deletion is soft. The row gets Delete_Flag '1' with the time and the user from
    ''' Frm_Login.T_USER, and load_grid's filter on delete_Flag='0' then hides it and drops its
    ''' price from the total.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click

        Dim OrderMsg = "Are you sure you want to Delete the Item Entry ?"
        Dim StyleMsg = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
        Dim TitleMsg = "Confirm Delete !"
        Dim DResultMsg = Cls_Other_Functions.LocalizedMsgBox(OrderMsg, StyleMsg, TitleMsg)
        If DResultMsg = MsgBoxResult.Yes Then
            sql = " Update Online_Order_Details Set Delete_Flag='1',
                        Delete_Date =@Delete_Date, Delete_By =@Delete_By 
                    where ID= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Delete_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            ' The ID is read from the currently selected grid row, not from DID, so it follows the
            ' selection at the time of the click.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        ' Runs whether or not the user confirmed. Unlike the update, it leaves the edit fields
        ' filled.
        load_grid()
        Me.B_Delete.Visible = False
        Me.B_Update.Visible = False

    End Sub

    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "Online Order"
        Frm_LookUp.Show()
    End Sub

    Private Sub Frm_Operations_Online_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 1.  SwitchLanguage and size form Based on the Main Setting
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ' Language, layout and hover texts come from the main form's settings, so Frm_Main must be
        ' loaded before this form.
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry, taken by position and not by key,
        ' so the order of entries in the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        CB_SIZE.Items.Clear()
        sql = " select Item_Size FROM Setup_Size  Order by Item_Size asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        ' The sizes pass through the hidden DG_Temp grid. The loop body runs before its test and
        ' stops when i reaches Rows.Count - 1, so with 5 grid rows the entries from rows 0 to 3
        ' are added. Any exception, such as a row index out of range, ends the filling silently.
        DG_Temp.DataSource = dt2
        Try
            Dim i As Integer = 0
            Do
                CB_SIZE.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1

        Catch

        End Try

        ' "New" leaves the item panel as the designer set it until B_CreateOrder_Click enables it.
        ' "Existing" loads the client and the item grid right away.
        If Receiver = "New" Then
            Me.B_Create_Order.Text = "Create Order"
            B_Delete.Visible = False
        ElseIf Receiver = "Existing" Then
            Me.B_Create_Order.Text = "Update Order"
            B_Delete.Visible = True
            sql = "Select Name, Mobile, Address From Clients where ID= @C_ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' An unknown C_ID leaves dt empty, and Rows(0) throws.
            Me.T_Client_Name.Text = dt.Rows(0).Item("Name").ToString
            Me.T_Mobile.Text = dt.Rows(0).Item("Mobile").ToString
            Me.T_Address.Text = dt.Rows(0).Item("Address").ToString
            Me.P_Details.Enabled = True
            ' load_grid keys on T_Order_Number.Text, so that box must already hold the order's ID
            ' when Load runs.
            load_grid()
        End If
    End Sub
    ''' <summary>
    ''' Shows the order's undeleted items newest first. When the order has an ID it also sums their
    ''' prices, sets the delivery charge and total by the rules below, and writes both back to
    ''' Online_Order_Main. Every item change calls it, so the stored header total follows the items
    ''' without pressing Update Order.
    ''' </summary>
    Sub load_grid()

        sql = " select ID,Image_DB as [Image],Barcode, Description, Item_Type as [Type], Note, 
            Price, Carat, Color, Size,Chain_Type,Discount_Flag
            FROM Online_Order_Details where O_ID=@O_ID 
             and delete_Flag='0' order by id desc  "
        cmd = New SqlCommand(sql, con)
        ' With an empty order number no row matches and the grid is just emptied.
        cmd.Parameters.Add("@O_ID", SqlDbType.NVarChar).Value = T_Order_Number.Text
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Mono's grid makes no column for a byte() field (Windows makes an image column) and can't show a NULL one: add it empty.
        Cls_Grid_Picture_Column.Add(DG, "Image")
        DG.Rows(0).Selected = False
        DG.Columns(0).Width = 90
        DG.Columns("Description").Width = 250
        DG.Columns("Image").Width = 120

        CType(DG.Columns("Image"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        ' ID is hidden but kept, because DG_CellContentClick and B_Delete_Click read it from the
        ' grid.
        DG.Columns("ID").Visible = False

        ' This runs for any saved order. With no items the sum is taken as 0, so the total and
        ' charge are still recomputed and stored.
        If Not T_Order_Number.Text = "" Then

            sql = " select IsNull(Sum(Price), 0) 
            FROM Online_Order_Details where O_ID=@O_ID 
             and delete_Flag='0'   "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@O_ID", SqlDbType.NVarChar).Value = T_Order_Number.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt2 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            If dt2.Rows.Count > 0 Then
                ' Items_Total is set before T_Delivery_Charge changes below, so the charge handler
                ' fired by those changes adds to the new sum.
                Items_Total = CDbl(dt2.Rows(0).ItemArray(0))
                ' Orders of 200 or more pay no delivery. Below that the charge is 4 for Nour,
                ' Aramex and Website, the one typed for the order for DHL, and 0 for any other
                ' company. E.g. items worth 150 via Aramex give charge 4 and total 154. Via DHL
                ' with 10 typed they give total 160.
                If dt2.Rows(0).ItemArray(0) >= 200 Then
                    Me.T_Delivery_Charge.Text = "0"
                    Me.T_Total.Text = dt2.Rows(0).ItemArray(0)
                ElseIf CB_DeliveredBy.Text = "DHL" Then
                    ' The DHL charge is taken as typed. An empty or non-numeric charge makes CDbl
                    ' throw here.
                    Me.T_Total.Text = dt2.Rows(0).ItemArray(0) + CDbl(Me.T_Delivery_Charge.Text)
                Else
                    ' Setting T_Delivery_Charge fires its TextChanged handler, which sets the
                    ' total to Items_Total plus the charge. The next line then writes the same sum.
                    Me.T_Delivery_Charge.Text = "4"
                    Me.T_Total.Text = dt2.Rows(0).ItemArray(0) + 4
                    If CB_DeliveredBy.Text <> "Nour" And CB_DeliveredBy.Text <> "Aramex" And CB_DeliveredBy.Text <> "Website" Then
                        ' For other companies the charge falls back from 4 to 0. Each change of
                        ' the charge text fires its handler again, and the next line then sets the
                        ' total to the plain sum.
                        Me.T_Delivery_Charge.Text = "0"
                        Me.T_Total.Text = dt2.Rows(0).ItemArray(0)
                    End If
                End If



                ' Stores the charge and total exactly as the boxes now show them, as text.
                sql = "Update Online_Order_Main SET Total=@Total,Delivery_Charge=@Delivery_Charge
                WHERE ID=@O_ID"
                con.Open()
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Delivery_Charge", SqlDbType.NVarChar).Value = T_Delivery_Charge.Text
                cmd.Parameters.Add("@Total", SqlDbType.NVarChar).Value = T_Total.Text
                cmd.Parameters.Add("@O_ID", SqlDbType.NVarChar).Value = T_Order_Number.Text
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Client, delivery company and payment method must be set before anything is saved. A blank
    ''' total is saved as "0".
    ''' </summary>
    Private Sub B_CreateOrder_Click(sender As Object, e As EventArgs) Handles B_Create_Order.Click
        If C_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client Is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If CB_DeliveredBy.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Delivery Company Is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If CB_Payment_Method.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Payment Method Is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If Me.T_Total.Text = "" Then
            Me.T_Total.Text = "0"
        End If

        ' DHL is the one company whose charge load_grid takes as typed, so it must be typed
        ' before saving. For other companies a blank charge falls back to 0 below.
        If Me.T_Delivery_Charge.Text = "" And Me.CB_DeliveredBy.Text = "DHL" Then
            Cls_Other_Functions.LocalizedMsgBox("Delivery Charge is Mandatory!")
            Exit Sub
        End If
        If Me.T_Delivery_Charge.Text = "" Then
            Me.T_Delivery_Charge.Text = "0"
        End If


        ' A new order is inserted, and the batch's SELECT SCOPE_IDENTITY() returns the new ID,
        ' which becomes the text of T_Order_Number.
        If Receiver = "New" Then
            sql = " INSERT INTO Online_Order_Main (Delivery_Charge,Other1,Other2,Delete_Flag,Remarks,Website_Order_Number,Entry_Date, Status,Total,Source, C_ID,Delivery_Company, Payment_method,Package_Color, Last_Modified)
                VALUES (@Delivery_Charge,@Other1,@Other2,@Delete_Flag,@Remarks,@Website_Order_Number,@Entry_Date, @Status,@Total,@Source,
                    @C_ID,@Delivery_Company, @Payment_method ,@Package_Color, @Last_Modified)  ; SELECT SCOPE_IDENTITY()"
            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(DateAndTime.Now)
            cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = CB_Status.Text
            cmd.Parameters.Add("@Total", SqlDbType.NVarChar).Value = T_Total.Text
            cmd.Parameters.Add("@Delivery_Charge", SqlDbType.NVarChar).Value = T_Delivery_Charge.Text
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            cmd.Parameters.Add("@Delivery_Company", SqlDbType.NVarChar).Value = CB_DeliveredBy.Text
            cmd.Parameters.Add("@Source", SqlDbType.NVarChar).Value = CB_Source.Text
            cmd.Parameters.Add("@Payment_method", SqlDbType.NVarChar).Value = CB_Payment_Method.Text
            cmd.Parameters.Add("@Package_Color", SqlDbType.NVarChar).Value = CB_PackageColor.Text
            cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = Me.T_Remarks.Text
            cmd.Parameters.Add("@Website_Order_Number", SqlDbType.NVarChar).Value = Me.T_Website_Order_ID.Text
            cmd.Parameters.Add("@Other1", SqlDbType.NVarChar).Value = Me.T_Other1.Text
            cmd.Parameters.Add("@Other2", SqlDbType.NVarChar).Value = Me.T_Other2.Text
            cmd.Parameters.Add("@Last_Modified", SqlDbType.NVarChar).Value = CStr(DateAndTime.Now)
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            ' Finally closes the connection even if the insert throws. In that case the exception
            ' skips the switch to "Existing", so the next click tries the insert again.
            Try
                Me.T_Order_Number.Text = cmd.ExecuteScalar
            Finally
                con.Close()
            End Try
            ' Enabling P_Details and switching Receiver make the next click update this same order
            ' rather than insert a second one.
            Me.P_Details.Enabled = True
            Receiver = "Existing"
            Me.B_Create_Order.Text = "Update Order"
            B_Delete.Visible = True
        ElseIf Receiver = "Existing" Then
            Me.DTP_Date.Enabled = False
            ' This update leaves Source and Entry_Date as stored, and saves the charge shown.
            sql = "Update Online_Order_Main SET Other1=@Other1,Other2=@Other2,
                        Remarks=@Remarks,Website_Order_Number=@Website_Order_Number,
             Status=@Status,Total=@Total,Delivery_Charge=@Delivery_Charge, C_ID=@C_ID,Delivery_Company=@Delivery_Company,
            Payment_method=@Payment_method,Package_Color=@Package_Color, 
                    Last_Modified=@Last_Modified WHERE ID=@O_ID"
            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = CB_Status.Text
            cmd.Parameters.Add("@Total", SqlDbType.NVarChar).Value = T_Total.Text
            cmd.Parameters.Add("@Delivery_Charge", SqlDbType.NVarChar).Value = T_Delivery_Charge.Text
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            cmd.Parameters.Add("@Delivery_Company", SqlDbType.NVarChar).Value = CB_DeliveredBy.Text
            cmd.Parameters.Add("@Payment_method", SqlDbType.NVarChar).Value = CB_Payment_Method.Text
            cmd.Parameters.Add("@Package_Color", SqlDbType.NVarChar).Value = CB_PackageColor.Text
            cmd.Parameters.Add("@Last_Modified", SqlDbType.NVarChar).Value = CStr(DateAndTime.Now)
            ' The update targets the row whose ID is in T_Order_Number, as set by the insert above
            ' or present when Load ran.
            cmd.Parameters.Add("@O_ID", SqlDbType.NVarChar).Value = T_Order_Number.Text
            cmd.Parameters.Add("@Other1", SqlDbType.NVarChar).Value = Me.T_Other1.Text
            cmd.Parameters.Add("@Other2", SqlDbType.NVarChar).Value = Me.T_Other2.Text
            cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = Me.T_Remarks.Text
            cmd.Parameters.Add("@Website_Order_Number", SqlDbType.NVarChar).Value = Me.T_Website_Order_ID.Text
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            ' Refreshes the order list on Frm_Lookup_Online_Orders by calling its click handler
            ' directly, with no sender or event arguments.
            Frm_Lookup_Online_Orders.B_Load_Order_Click(Nothing, Nothing)
            Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
        End If
    End Sub

    ''' <summary>
    ''' Adds an item to the order whose ID is in T_Order_Number. The type and price are required,
    ''' and a barcode only when the type is "Existing". A blank carat is saved as "0".
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If CB_Type.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Item Type is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If CB_Type.Text = "Existing" And T_Barcode.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Price.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Price is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If Me.T_Carat.Text = "" Then
            Me.T_Carat.Text = "0"
        End If
        If CB_Discount.Checked = True Then
            Discount_Flag = "1"
        Else
            Discount_Flag = "0"
        End If
        sql = " INSERT INTO Online_Order_Details (O_ID, Entry_Date,Barcode,Item_Type, Note,
                Price,Carat,Color,Size,Delete_Flag,description,Chain_Type,Discount_flag)
Values (@O_ID, @Entry_Date,@Barcode,@Item_Type, @Note,
                @Price,@Carat,@Color,@Size,@Delete_Flag,@description,@Chain_Type,@Discount_flag); SELECT SCOPE_IDENTITY()
                           "
        ' The connection is opened before the Try, so Finally closes it even when building the
        ' command or the insert throws.
        con.Open()
        Try
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@O_ID", SqlDbType.NVarChar).Value = T_Order_Number.Text
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(DateAndTime.Now)
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
        cmd.Parameters.Add("@Item_Type", SqlDbType.NVarChar).Value = CB_Type.Text
        cmd.Parameters.Add("@Note", SqlDbType.NVarChar).Value = T_Note.Text
        cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = T_Price.Text
        cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat.Text
        cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_Color.Text
        cmd.Parameters.Add("@Size", SqlDbType.NVarChar).Value = CB_SIZE.Text
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = 0
        cmd.Parameters.Add("@description", SqlDbType.NVarChar).Value = Me.T_Description.Text
        cmd.Parameters.Add("@Chain_Type", SqlDbType.NVarChar).Value = Me.CB_Chain_Type.Text
        cmd.Parameters.Add("@Discount_flag", SqlDbType.NVarChar).Value = Discount_Flag
        ' The new row's identity comes back from the second statement of the batch and is kept for
        ' the image update below.
        OD_ID = cmd.ExecuteScalar


        Finally
            con.Close()
        End Try

        ' The picture goes into the row just inserted, found by OD_ID, and is encoded the same way
        ' as in the update paths.
        If Not PB_Image.BackgroundImage Is Nothing Then
            Dim pic As New MemoryStream()
            Dim B As New Bitmap(PB_Image.BackgroundImage)
            Dim NewImage As Image
            If Frm_Main.Compress_Images <> "1" Then
                NewImage = Cls_Other_Functions.ResizeAndPadImage(B, 1)
            Else
                NewImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(B, 1, 500)
            End If
            NewImage.Save(pic, System.Drawing.Imaging.ImageFormat.Jpeg)
            sql = " Update Online_Order_Details set Image_DB=@Image_DB where ID=@OD_ID "
            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@OD_ID", SqlDbType.NVarChar).Value = OD_ID
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = pic.ToArray
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        load_grid()
        Clear_Fields()

    End Sub
    ''' <summary>
    ''' Resets only the item editor and puts the focus on the barcode box for the next scan. The
    ''' order header, DID and the button visibility are left as they are.
    ''' </summary>
    Sub Clear_Fields()
        Me.PB_Image.BackgroundImage = Nothing
        File_Name = ""
        Directory = ""
        Me.CB_Type.Text = ""
        Me.T_Price.Clear()
        Me.T_Description.Clear()
        Me.T_Note.Clear()
        Me.T_Carat.Clear()
        Me.CB_Discount.Checked = False
        Me.CB_Color.Text = ""
        Me.CB_Chain_Type.Text = ""
        Me.T_Barcode.Clear()
        Me.T_Barcode.Focus()
        Me.CB_SIZE.Text = ""
    End Sub


    Private Sub T_Barcode_DoubleClick(sender As Object, e As EventArgs) Handles T_Barcode.DoubleClick
        Retrieve_Item_Details_By_Barcode()
    End Sub
    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        ' The Enter key's character code matches the value of Keys.Enter, so only Enter starts the
        ' lookup, and an empty barcode box is ignored.
        If Asc(e.KeyChar) = Keys.Enter Then
            If Me.T_Barcode.Text = "" Then
                Exit Sub
            End If
            ' When a barcode appears more than once in Inventory, the row with the highest id is
            ' used.
            Me.sql = "Select top 1 Image_DB,G_Color,G_Size,Category,T_Total_Selling from Inventory
                Where Barcode=@Barcode order by id desc"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Me.T_Barcode.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' The result is bound to DG_Temp, and column 0 of that grid is Image_DB because it
            ' comes first in the select list.
            DG_Temp.DataSource = dt
            If dt.Rows.Count > 0 Then
                Try
                    ' A NULL Image_DB fails the cast to Byte() and goes to the Catch, which clears
                    ' the picture. As in DG_CellContentClick, the image is copied so its stream
                    ' can be disposed.
                    Dim mstream As New System.IO.MemoryStream(CType(DG_Temp.Item(0, 0).Value, Byte()))
                    Me.PB_Image.BackgroundImage = New Bitmap(System.Drawing.Image.FromStream(mstream))
                    mstream.Dispose()
                Catch
                    Me.PB_Image.BackgroundImage = Nothing
                End Try

                ' An empty or non-numeric T_Total_Selling leaves the price as it was. Parsing
                ' follows the current culture. CInt rounds halves to even, so 12.5 gives 12 and
                ' 13.5 gives 14.
                Dim dbl As Double
                If Double.TryParse(dt.Rows(0).Item("T_Total_Selling").ToString, dbl) Then
                    Dim i As Integer = CInt(dbl)
                    Me.T_Price.Text = i.ToString
                End If

                ' The inventory row's category becomes the item description, and its size and
                ' color fill the combo boxes as text, even when they are not among the listed
                ' entries.
                Me.T_Description.Text = dt.Rows(0).Item("Category").ToString
                Me.CB_SIZE.Text = dt.Rows(0).Item("G_Size").ToString
                Me.CB_Color.Text = dt.Rows(0).Item("G_Color").ToString
            Else
                ' When no inventory row matches, the message shows and every field stays as it
                ' was.
                Cls_Other_Functions.LocalizedMsgBox("Item doesn't exist")
            End If
        End If
    End Sub
End Class
