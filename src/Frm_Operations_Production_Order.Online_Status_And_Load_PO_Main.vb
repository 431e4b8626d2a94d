' Manages production-order tracking and the loading of an existing production order into this
' form. Create_Online_Status reads up to five ordered status names and inserts one
' Tracking_Details row for the order, keyed by shop name and "PO-" plus the PO number. It then
' calls Load_Local_Status_Grid, which reads the five status slots back into a grid, and
' Load_QR_Code, which draws a QR code for the tracking link. DG_Products_CellContentClick uses the
' Receiver field, set by B_New_Click, B_Duplicate_Click or other callers, to decide how
' Load_PO_Main and Load_PO_Details fill the details tab. All of these methods reuse the form-level
' sql, cmd, adp and con fields, so each query is built, run and closed before the next one
' replaces them.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.IO
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports AdvancedDataGridView
Imports Seagull.BarTender.Print

Partial Public Class Frm_Operations_Production_Order
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads T_PO_Number and Frm_Main.Business_Name as they stand, so the PO number must already be
    ''' on the form. Status names are ordered by Status_Position, so the first row fills Status1,
    ''' the second fills Status2, and so on.
    ''' </summary>
    Public Sub Create_Online_Status()
        sql = "Select Status from Setup_Online_Status Where Option_Name='Production Orders' order by Status_Position asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Status As New DataTable
        ' Fill leaves an already open connection open, which is why con is closed explicitly
        ' afterwards.
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Status)
        con.Close()

        ' Sets the default expected delivery date to today plus a configured day count. For
        ' example, a setting of 7 gives one week ahead. CInt throws if the setting is not numeric.
        ' The date text is stored as @Expected_End_Date below.
        DTP_Expected_Delivery_Date.Value = Today.AddDays(CInt(Frm_Main.Repair_Order_Highlight_Repairs_Days))

        sql = "Insert into Tracking_Details (Shop_Name, Order_Number, Start_Date, 
                Expected_End_Date, Order_Description, Status1, Status1_Flag, Status2, Status2_Flag, Status3, 
                Status3_Flag, Status4, Status4_Flag, Status5, Status5_Flag,Post_Status
                    ) Values ( @Shop_Name,@Order_Number, @Start_Date, 
                @Expected_End_Date, @Order_Description, @Status1, @Status1_Flag, @Status2, @Status2_Flag, @Status3, 
                @Status3_Flag, @Status4, @Status4_Flag, @Status5, @Status5_Flag,@Post_Status) "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Shop_Name", SqlDbType.NVarChar).Value = Frm_Main.Business_Name
        ' The "PO-" prefix must match the key built in Load_Local_Status_Grid and Load_QR_Code.
        ' For example, PO number 1042 is stored as "PO-1042".
        cmd.Parameters.Add("@Order_Number", SqlDbType.NVarChar).Value = "PO-" & T_PO_Number.Text
        ' Stored as text in the current culture's date format, not as a date type.
        cmd.Parameters.Add("@Start_Date", SqlDbType.NVarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Expected_End_Date", SqlDbType.NVarChar).Value = DTP_Expected_Delivery_Date.Text
        cmd.Parameters.Add("@Order_Description", SqlDbType.NVarChar).Value = CB_Product.Text
        ' A new order starts with Post_Status "0". Load_Local_Status_Grid paints P_RED_GREEN red
        ' for anything other than "1".
        cmd.Parameters.Add("@Post_Status", SqlDbType.NVarChar).Value = "0"
        ' Each of the five slots takes the matching row of dt_Status. When there are fewer rows,
        ' the index throws and the slot gets "1". For example, with three configured statuses,
        ' Status4 and Status5 are stored as "1".
        Try
            Value_Temp = dt_Status.Rows(0).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try

        cmd.Parameters.Add("@Status1", SqlDbType.NVarChar).Value = Value_Temp
        ' Every flag starts at "0", so no grid row is highlighted until a flag is set to "1"
        ' elsewhere.
        cmd.Parameters.Add("@Status1_Flag", SqlDbType.NVarChar).Value = "0"

        Try
            Value_Temp = dt_Status.Rows(1).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status2", SqlDbType.NVarChar).Value = Value_Temp
        cmd.Parameters.Add("@Status2_Flag", SqlDbType.NVarChar).Value = "0"

        Try
        Value_Temp = dt_Status.Rows(2).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status3", SqlDbType.NVarChar).Value = Value_Temp
        cmd.Parameters.Add("@Status3_Flag", SqlDbType.NVarChar).Value = "0"

        Try
        Value_Temp = dt_Status.Rows(3).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status4", SqlDbType.NVarChar).Value = Value_Temp
        cmd.Parameters.Add("@Status4_Flag", SqlDbType.NVarChar).Value = "0"

        Try
        Value_Temp = dt_Status.Rows(4).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status5", SqlDbType.NVarChar).Value = Value_Temp
        cmd.Parameters.Add("@Status5_Flag", SqlDbType.NVarChar).Value = "0"
        ' Finally closes con even if the insert fails. The exception still propagates, so the grid
        ' and QR refresh below are then skipped.
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Load_Local_Status_Grid()
        Load_QR_Code()
    End Sub
    ''' <summary>
    ''' Builds the public tracking link with a URL-encoded shop name and the same "PO-" order
    ''' number. It tries ShrinkURL first and falls back to the full link on any exception. Any
    ''' failure while drawing is swallowed, which leaves the previous picture in PB_QR_CODE.
    ''' </summary>
    Public Sub Load_QR_Code()

        MyURLLINK = "http://orders.example/track.aspx?Shop_Name=" & System.Net.WebUtility.UrlEncode(Frm_Main.Business_Name) & "&Order_Number=PO-" & T_PO_Number.Text
        Try
            MyURLLINK = ShrinkURL(MyURLLINK)
        Catch
            MyURLLINK = "http://orders.example/track.aspx?Shop_Name=" & System.Net.WebUtility.UrlEncode(Frm_Main.Business_Name) & "&Order_Number=PO-" & T_PO_Number.Text
        End Try

        Try
            ' The fallback link is never empty, so this branch is reached only when ShrinkURL
            ' returns an empty string without throwing.
            If MyURLLINK = "" Then
                PB_QR_CODE.Load(Nothing)
            Else
                Dim QrGenerator = New QRCoder.QRCodeGenerator()
                ' Error-correction level Q lets the code still scan with part of the image
                ' damaged, at the cost of a denser pattern.
                Dim QrCodeInfo = QrGenerator.CreateQrCode(MyURLLINK, QRCoder.QRCodeGenerator.ECCLevel.Q)
                Dim QrCode = New QRCoder.QRCode(QrCodeInfo)
                ' Each QR module is drawn as a 20-pixel square, so a longer link gives a larger
                ' bitmap.
                Dim QrBitmap = QrCode.GetGraphic(20)
                PB_QR_CODE.Image = QrBitmap
            End If
        Catch
        End Try


    End Sub
    ''' <summary>
    ''' Shows the order's tracking state in two parts. First, five UNION ALL selects turn the single
    ''' Tracking_Details row into one Name/Status row per status slot. Second, Post_Status sets the
    ''' colour of P_RED_GREEN. Each part has its own Try, so a failure in the first part does not
    ''' stop the second.
    ''' </summary>
    Public Sub Load_Local_Status_Grid()

        Try
            sql = "Select Status1 as [Name], Status1_Flag as [Status] From Tracking_Details
            Where Order_Number =@Order_Number and Shop_Name =@Shop_Name 
             Union All Select Status2 , Status2_Flag as [Status] From Tracking_Details
            Where Order_Number =@Order_Number and Shop_Name =@Shop_Name 
  Union All Select Status3 , Status3_Flag as [Status] From Tracking_Details
            Where Order_Number =@Order_Number and Shop_Name =@Shop_Name 
  Union All Select Status4 , Status4_Flag as [Status] From Tracking_Details
            Where Order_Number =@Order_Number and Shop_Name =@Shop_Name 
  Union All Select Status5 , Status5_Flag as [Status] From Tracking_Details
            Where Order_Number =@Order_Number and Shop_Name =@Shop_Name 
"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Order_Number", SqlDbType.NVarChar).Value = "PO-" & T_PO_Number.Text
            cmd.Parameters.Add("@Shop_Name", SqlDbType.NVarChar).Value = Frm_Main.Business_Name
            adp = New SqlDataAdapter(cmd)
            Dim dt_Status As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Status)
            con.Close()
            DG_Status.DataSource = dt_Status
            ' Throws when no rows came back. The outer Catch then only closes con, and the grid is
            ' left bound to the empty table.
            DG_Status.Rows(0).Selected = False
            Try

                ' The Do body runs before the test and stops at RowCount - 1, leaving the last
                ' grid row unchecked. For example, five data rows plus the new-row placeholder
                ' give RowCount 6, so i runs from 0 to 4. With a RowCount of 1, i never equals 0,
                ' so the loop ends only when an out-of-range index is caught by the empty Catch.
                Dim i As Integer = 0
                Do
                    ' A flag of "1" marks a reached status. The text is trimmed because the value
                    ' is compared as a string.
                    If DG_Status.Item(2, i).Value.ToString.Trim = "1" Then

                        DG_Status.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                        DG_Status.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    End If
                    i = i + 1
                Loop Until i = DG_Status.RowCount - 1
            Catch
            End Try
        Catch ex As Exception
            Try
                con.Close()
            Catch
            End Try
        End Try
        Try
            ' Post_Status is stored in the form field as well as shown. When no tracking row
            ' exists, Rows(0) throws and the panel colour is left unchanged.
            sql = "   Select Post_Status From Tracking_Details
            Where Order_Number =@Order_Number and Shop_Name =@Shop_Name 
"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Order_Number", SqlDbType.NVarChar).Value = "PO-" & T_PO_Number.Text
            cmd.Parameters.Add("@Shop_Name", SqlDbType.NVarChar).Value = Frm_Main.Business_Name
            adp = New SqlDataAdapter(cmd)
            Dim dt_Check As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Check)
            con.Close()
            Post_Status = dt_Check.Rows(0).ItemArray(0).ToString.Trim
            If Post_Status = "1" Then
                P_RED_GREEN.BackColor = Color.ForestGreen
            Else
                P_RED_GREEN.BackColor = Color.Red
            End If

        Catch ex As Exception
            Try
                con.Close()
            Catch
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Copies the image at the path held in the string field Directory into a per-order folder:
    ''' Production_Order_Directory, then the PO number, then a backslash. For example, a base of
    ''' "D:\PO\" with PO 1042 gives "D:\PO\1042\". If Directory already equals that folder plus
    ''' File_Name, nothing is copied. Errors from Image_Compress_Save are ignored here.
    ''' </summary>
    Public Sub Create_Image()
        PO_Directory = Frm_Main.Production_Order_Directory

        PO_Directory = PO_Directory & T_PO_Number.Text & "\"
        If Not IO.Directory.Exists(PO_Directory) Then
            IO.Directory.CreateDirectory(PO_Directory)
        End If

        If Directory <> PO_Directory & File_Name Then

            Try
                Image_Compress_Save(Directory, PO_Directory, File_Name)
            Catch

            End Try


        End If
    End Sub
    Public Sub Create_Inventory_Image()
        ' Appends I_ID to the Inventory_Directory field itself, so the caller must reset that
        ' field before each call. Otherwise a second call gives "X\5\5\" instead of "X\5\". Unlike
        ' Create_Image, save errors here propagate.
        Inventory_Directory = Inventory_Directory & I_ID & "\"

        If Not IO.Directory.Exists(Inventory_Directory) Then
            IO.Directory.CreateDirectory(Inventory_Directory)
        End If

        If Directory <> Inventory_Directory & File_Name Then
            Image_Compress_Save(Directory, Inventory_Directory, File_Name)
        End If
    End Sub
    ''' <summary>
    ''' Resets the form for a new order. It shows the Details tab, removes the Summary tab, marks
    ''' the reference as not existing, and sets File_Name to a placeholder and PO_Directory to a
    ''' default gallery folder. create_Product "1" and the "Create Product" caption tell
    ''' B_Create_Product that a product is to be created rather than updated.
    ''' </summary>
    Public Sub B_New_Click(sender As Object, e As EventArgs) Handles B_New.Click
        Receiver = "New"
        TC_Production.Controls.Add(TP_Details)
        TP_Details.Show()
        TC_Production.Controls.Remove(TP_Summary)
        TC_Production.SelectTab(TP_Details)
        Existing_Ref = "0"
        File_Name = "Empty.jpg"
        PO_Directory = "C:\Backoffice\Gallery\"
        T_QTY.Text = "1"
        P_Product.Visible = False
        P_Product_Totals.Visible = False
        P_Details.Enabled = True
        ' Load_Next_Ref runs before Load_PO_Details, so the details load with the new reference in
        ' place.
        Load_Next_Ref()
        create_Product = "1"

        B_Create_Product.Text = "Create Product"

        PB_Gallery1.BackgroundImage = Nothing
        CB_Product.Text = ""
        T_Notes.Clear()

        Load_PO_Details()



    End Sub


    ''' <summary>
    ''' Lists non-deleted production orders that share the entered inventory reference and binds
    ''' them to DG_Products in ID order. Receiver "Duplicate" then steers
    ''' DG_Products_CellContentClick into its copy branch.
    ''' </summary>
    Private Sub B_Duplicate_Click(sender As Object, e As EventArgs) Handles B_Duplicate.Click

        If T_Inv_Reference.Text = "" Then
            LocalizedMsgBox("Inventory Reference is mandatory", MsgBoxStyle.Information, "")
        Else
            sql = "Select p.ID, Ref_Number,CC.Name,Inventory_Ref_Number as [Ref#] from Production_Order P,Clients CC where CC.id = P.C_ID  and p.Delete_Flag='0' and Inventory_Ref_Number =@Inventory_Ref_Number order by P.ID Asc"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Inventory_Ref_Number", SqlDbType.NVarChar).Value = T_Inv_Reference.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Products.DataSource = dt
            Duplicate_Flag = "1"
            Receiver = "Duplicate"
            Existing_Ref = "0"
            ' A RowCount of 2 means one match plus the new-row placeholder, so a single match is
            ' copied at once. Otherwise the user chooses a row.
            If DG_Products.RowCount = 2 Then
                DG_Products_CellContentClick(Nothing, Nothing)
            End If
        End If

    End Sub


    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Close()
    End Sub

    Private Sub DG_Product_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Product_Details.CellContentClick
        P_Detail_Options.Visible = True
        B_Delete.Visible = True
        B_Delete_Update.Visible = True
    End Sub

    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click

        Frm_LookUp.Receiver = "Production Order"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' The Receiver field decides the action. "ReOpen" reloads the current PO_ID for editing.
    ''' "Duplicate" copies the order in column 2 of the first row: it loads it, assigns a new
    ''' reference and creates a new product at once through B_Create_Product_Click. Any other value
    ''' loads the selected row for editing. Because no branch reads e, callers can pass Nothing.
    ''' </summary>
    Public Sub DG_Products_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Products.CellContentClick

        If Receiver = "ReOpen" Then
            Load_PO_Main()
            Load_PO_Details()
            Load_Local_Status_Grid()
            B_Create_Product.Text = "Update Product Details"
            create_Product = "0"
            P_Product.Visible = True

        ElseIf Receiver = "Duplicate" Then
            PO_ID = DG_Products.Item(2, 0).Value.ToString
            Load_PO_Main()
            Load_PO_Details()
            B_Create_Product.Text = "Update Product Details"
            create_Product = "1"
            Load_Next_Ref()
            B_Create_Product_Click(Nothing, Nothing)
            CB_Send_SMS.Checked = False
            CB_Settle_PMT.Checked = False
            Existing_Ref = "0"

            P_Product.Visible = True


        ElseIf DG_Products.SelectedRows.Item(0).Index = DG_Products.RowCount - 1 Then
        Else
            PO_ID = DG_Products.Item(2, DG_Products.SelectedRows.Item(0).Index).Value.ToString
            Load_PO_Main()
            Load_PO_Details()
            Load_Local_Status_Grid()
            B_Create_Product.Text = "Update Product Details"
            create_Product = "0"
            P_Product.Visible = True
        End If
    End Sub



    ''' <summary>
    ''' Loads the order PO_ID into the details tab. Most fields are read from DG_Temp by a running
    ''' index i, where the column is i + 1, so the column order in the select list must not change.
    ''' C_ID is column 0, Qty column 1, and Notes column 8. A missing order or client throws at the
    ''' first Rows(0) or Item(0, 0) access, and the exception propagates to the caller.
    ''' </summary>
    Public Sub Load_PO_Main()
        TC_Production.Controls.Add(TP_Details)
        TP_Details.Show()
        sql = "Select C_ID,Qty,Ref_Number,Product,Description,Image_File_Name,Image_File_Directory,Status,Notes,  Inventory_Ref_Number,Line1,Line2,Line3,Line4,Line5,Line6,  Fixed_Cost_Price, Fixed_Selling_Price,Overall_Cost,Total_Cost,Profit_Percentage,
                Total_Selling,Inventory_Ref_Number,CT_ID,Barcode_Prefix,Barcode_Ref_Number,
            Expected_Delivery_Date,Image_DB,Counter,Collection  from Production_Order where ID=@PO_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@PO_ID", SqlDbType.NVarChar).Value = PO_ID
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt

        ' Counter is read by name straight from the table rather than by index.
        Created_Counter = dt.Rows(0)("Counter")
        C_ID = DG_Temp.Item(0, 0).Value.ToString
        Dim i As Integer = 0

        sql = "select name,Mobile,Email from clients where id=@C_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp2.DataSource = dt2
        T_Client_Name.Text = DG_Temp2.Item(0, 0).Value.ToString
        Mobile = DG_Temp2.Item(1, 0).Value.ToString
        Email = DG_Temp2.Item(2, 0).Value.ToString

        T_QTY.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        T_PO_Number.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        CB_Product.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        T_Description.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        File_Name = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        Directory = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        CB_Product_Status.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        ' Only the status "Pending" unchecks the SMS and settle-payment boxes. Every other status
        ' checks both.
        If CB_Product_Status.Text = "Pending" Then
            CB_Send_SMS.Checked = False
            CB_Settle_PMT.Checked = False
        Else
            CB_Send_SMS.Checked = True
            CB_Settle_PMT.Checked = True
        End If
        i = i + 1
        T_Notes.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        'Here the inventory product reference number is skipped and not accesed.
        i = i + 1

        T_Line1.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        T_Line2.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        T_Line3.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        T_Line4.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        T_Line5.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        T_Line6.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1

        ' Stored flags are compared as trimmed text, and only "1" checks the box.
        If DG_Temp.Item(i + 1, 0).Value.ToString.Trim = "1" Then
            CB_Fixed_Cost_Price.Checked = True
        Else
            CB_Fixed_Cost_Price.Checked = False
        End If
        i = i + 1

        If DG_Temp.Item(i + 1, 0).Value.ToString.Trim = "1" Then
            CB_Fixed_Selling_Price.Checked = True
        Else
            CB_Fixed_Selling_Price.Checked = False
        End If
        i = i + 1

        T_P_Overall_Cost.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        T_P_Total_Cost.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        T_P_Margin_Profit.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        T_P_Selling_Price.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        ' At this point i + 1 is column 22, the second Inventory_Ref_Number column in the select
        ' list. Its value replaces the Line1 text set earlier.
        T_Line1.Text = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        CT_ID = DG_Temp.Item(i + 1, 0).Value.ToString
        i = i + 1
        Prefix = DG_Temp.Item(i + 1, 0).Value.ToString.Trim
        i = i + 1
        Barcode_Ref_Number = DG_Temp.Item(i + 1, 0).Value.ToString

        T_Ref_Number.Text = Barcode_Ref_Number

        i = i + 1
        ' Format "{0:d}" renders the stored date as a short date in the current culture before it
        ' is assigned to the picker.
        DTP_Expected_Delivery_Date.Text = String.Format("{0:d}", DG_Temp.Item(i + 1, 0).Value)
        CB_Collection.Text = DG_Temp.Item("Collection", 0).Value.ToString

        ' Existing_Ref "1" marks that the form now holds a saved order.
        Existing_Ref = "1"
        i = i + 1

        ' With local images, the picture is loaded from the path in Directory. Otherwise it is
        ' read from the Image_DB bytes, column 27 at this value of i.
        If Frm_Main.Images_Location = "Local" Then
            Try
                PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            Catch
            End Try
        Else
            Try
                Dim MS As IO.MemoryStream
                MS = New IO.MemoryStream(DirectCast(DG_Temp.Item(i + 1, 0).Value, Byte()))
                Using Img As Image = Image.FromStream(MS)
                    ' Copying into a new Bitmap lets the stream and the source image be disposed
                    ' while the picture box keeps a usable image.
                    PB_Gallery1.BackgroundImage = New Bitmap(Img)
                End Using
                MS.Dispose()
            Catch
                ' A null or non-byte Image_DB value fails the DirectCast and clears the picture
                ' instead.
                PB_Gallery1.BackgroundImage = Nothing
            End Try
        End If

        Try
            ' Looks up the category name for CT_ID. On failure, CB_Category keeps its previous
            ' text.
            sql = "Select Category from setup_Category where id=@CT_ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@CT_ID", SqlDbType.NVarChar).Value = CT_ID
            adp = New SqlDataAdapter(cmd)
            Dim dt3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt3)
            con.Close()
            DG_Temp2.DataSource = dt3
            CB_Category.Text = DG_Temp2.Item(0, 0).Value.ToString

        Catch
            Try
                con.Close()
            Catch
            End Try
        End Try
        Try
            ' When Revoke_Flag is "1", the six lines come from the inventory row linked by PO_ID
            ' and replace those just loaded. DG_Temp is rebound to that table, so it no longer
            ' holds the order row.
            If Revoke_Flag = "1" Then

                sql = "Select Line1,Line2,Line3,Line4,Line5,Line6 from inventory where PO_ID=@PO_ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@PO_ID", SqlDbType.NVarChar).Value = PO_ID
                adp = New SqlDataAdapter(cmd)
                Dim dt10 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt10)
                con.Close()
                DG_Temp.DataSource = dt10
                T_Line1.Text = DG_Temp.Item(0, 0).Value.ToString
                T_Line2.Text = DG_Temp.Item(1, 0).Value.ToString
                T_Line3.Text = DG_Temp.Item(2, 0).Value.ToString
                T_Line4.Text = DG_Temp.Item(3, 0).Value.ToString
                T_Line5.Text = DG_Temp.Item(4, 0).Value.ToString
                T_Line6.Text = DG_Temp.Item(5, 0).Value.ToString
            End If
        Catch

        End Try

        CB_Fixed_Cost_Price.Visible = True
        CB_Fixed_Selling_Price.Visible = True
        ' The Summary tab is removed and Details is selected, so the user stays on the loaded
        ' order.
        TC_Production.Controls.Remove(TP_Summary)
        TC_Production.SelectTab(TP_Details)
    End Sub


End Class
