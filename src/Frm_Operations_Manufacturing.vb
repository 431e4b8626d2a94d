''' <summary>
''' Manages manufacturing orders in two tabs: a summary tab lists pending orders from the
''' Manufacturing table, and a details tab creates a new order or reopens an existing one. Creating
''' an order takes the next MO reference, inserts the row and keeps its new identity in MO_ID. MO_ID
''' then names the order's image folder, filters its steps from Manufacturing_Summary, drives soft
''' deletion and is handed to the giving and receiving forms. Every query shares one connection,
''' command and adapter held in fields, each opening and closing the connection around its own call.
''' The connection is only built in the Load handler, so that handler must run before any other. The
''' two tabs are swapped by adding and removing pages from the tab control rather than by hiding
''' them.
''' </summary>
Public Class Frm_Operations_Manufacturing
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Public, so code outside this form can read or set them; Worker_ID, Directory (full path of
    ''' the picked image) and File_Name (its bare name) hold the current selection between handlers.
    ''' </summary>
    Public Worker_ID, Bulk_ID, SMS_BODY, Client_Id, Mobile, Address, Receiver, S_ID, C_ID, Directory, File_Name As String
    ''' <summary>
    ''' Identity of the order on screen; Clear_Boxes resets it to 0 until an insert or a grid pick
    ''' sets it.
    ''' </summary>
    Dim MO_ID As Integer
    Dim Entry_Date As String
    Dim Supplier_Balance_USD_Before As String
    Dim Supplier_Balance_Gold_Before As String
    Dim Supplier_Balance_USD_After As String
    Dim Supplier_Balance_Gold_After As String
    Dim Supplier_USD_Before As String
    Dim Supplier_Gold_Before As String
    Dim PD_ID, P_ID, Prefix_Id, Prefix, Next_Ref As String
    Dim SC_ID As String
    ''' <summary>
    ''' One dialog reused for every upload, so it keeps its last folder and file between clicks.
    ''' </summary>
    Dim OpenFileDialog1 As New OpenFileDialog
    Dim Balance_Before, Balance_After, Store_Directory, Store_Directory_Stock As String
    Dim Stock_ID, C_ID_BC, SO_ID_BC As String
    Dim message_Body, trigger_Gold_Cost As String
    Dim Sup_ID As String
    Dim Repairs_Default_S_ID As String
    Dim Repairs_Default_Supplier_Name As String
    Dim Remark As String
    Dim Repair_Days As String
    Private Sub B_New_Click(sender As Object, e As EventArgs) Handles B_New.Click
        Receiver = "New"
        ' The details page is re-added here because the Load handler and Button1 remove it from
        ' the tab control.
        TC_Manufacturing.Controls.Add(TP_Details)
        TP_Details.Show()
        Clear_Boxes()
        TC_Manufacturing.Controls.Remove(TP_Summary)

        TC_Manufacturing.SelectTab(TP_Details)
        DG_Products.Visible = False
        Prefix = "MO"
        P_Details.Enabled = True
        ' Must follow the Prefix assignment, since Load_Next_Ref exits at once when Prefix is
        ' empty.
        Load_Next_Ref()
    End Sub
    ''' <summary>
    ''' Resets the entry fields and the image state for a new order; the old background image is
    ''' disposed before the reference is dropped so its bitmap and file handle are released.
    ''' </summary>
    Sub Clear_Boxes()
        T_QTY.Clear()

        T_Description.Clear()
        T_Notes.Clear()
        T_Client_Notes.Clear()
        MO_ID = Nothing
        Directory = ""
        File_Name = ""
        If PB_Gallery1.BackgroundImage IsNot Nothing Then PB_Gallery1.BackgroundImage.Dispose()
        PB_Gallery1.BackgroundImage = Nothing

    End Sub
    ''' <summary>
    ''' Builds the next reference as Prefix plus one more than the highest Ref stored for that
    ''' prefix. For example, a maximum of 105 gives Next_Ref 106 and T_Ref_Number MO106. A NULL
    ''' maximum (no orders yet) or a non-numeric value makes the conversion fail, and the catch
    ''' falls back to 101.
    ''' </summary>
    Sub Load_Next_Ref()
        If Prefix = "" Then Exit Sub
        Try
            sql = " select Max(ref) FROM Manufacturing where Prefix=@Prefix "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Prefix", Prefix)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            ' The single aggregate value is read back through the hidden DG_Temp grid at cell (0,
            ' 0).
            DG_Temp.DataSource = DT
            Next_Ref = CInt(DG_Temp.Item(0, 0).Value.ToString) + 1
        Catch ex As Exception
            ' The connection is closed here too, because an exception after Open would otherwise
            ' leave it open for the next query.
            Next_Ref = "101"
            con.Close()
        End Try
        T_Ref_Number.Text = Prefix & Next_Ref
        P_Details.Enabled = True
    End Sub

    Private Sub B_Start_Order_Click(sender As Object, e As EventArgs) Handles B_Start_Order.Click
        ' Now() is stored through the String field, so the value is sent in the current culture's
        ' text format.
        Entry_Date = Now()
        If T_QTY.Text = "" Then
            T_QTY.Text = "1"
        End If
        ' Prefix is written as the literal 'MO' whatever the Prefix field holds, new orders always
        ' start as Pending with Delete_Flag '0', and SCOPE_IDENTITY returns the new row's ID in
        ' the same batch.
        sql = "Insert into Manufacturing (Type,Entry_Date,Prefix,Ref,Ref_Number,
                Qty,Description,Notes,Client_Notes,Image,Status,Delete_Flag,modified_by) Values ( 'Manufacturing Order',@Entry_Date,'MO',@Ref,@Ref_Number,
            @Qty,@Description,@Notes,@Client_Notes
                    ,@Image,'Pending','0',@Modified_By) ; SELECT SCOPE_IDENTITY() "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        cmd.Parameters.AddWithValue("@Ref", If(Next_Ref, ""))
        cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Qty", T_QTY.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Notes", T_Notes.Text)
        cmd.Parameters.AddWithValue("@Client_Notes", T_Client_Notes.Text)
        cmd.Parameters.AddWithValue("@Image", If(Directory, ""))
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        Try
            ' MO_ID must be set before the image copy below, because the destination folder is
            ' named after it.
            MO_ID = cmd.ExecuteScalar()
        Finally
            con.Close()
        End Try
        B_Start_Order.Visible = False
        If File_Name <> "" Then
            Create_Image_Manufacturing_Order()
        End If

        Load_Product_Details()


        P_Product.Visible = True

    End Sub
    ''' <summary>
    ''' Copies the chosen image into a folder named after the order ID under the main form's base
    ''' directory. Existing files there are deleted first, and any error while deleting is ignored.
    ''' The copy is skipped when the source path is already the stored file, so re-saving an order's
    ''' own image does not compress it onto itself.
    ''' </summary>
    Sub Create_Image_Manufacturing_Order()
        Store_Directory = Frm_Main.Manufacturing_Order_Directory
        Store_Directory = Store_Directory & MO_ID & "\"

        If System.IO.Directory.Exists(Store_Directory) = False Then
            System.IO.Directory.CreateDirectory(Store_Directory)
        End If
        Try
            For Each r In My.Computer.FileSystem.GetFiles(Store_Directory, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                My.Computer.FileSystem.DeleteFile(r, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.DeletePermanently)
            Next
        Catch
        End Try

        If Not Directory = Store_Directory & File_Name Then
            Cls_Image_Compress_Save.Image_Compress_Save(Directory, Store_Directory, File_Name)
        End If
    End Sub
    ''' <summary>
    ''' Fills the steps grid with the order's non-deleted Manufacturing_Summary rows, joined to
    ''' worker names and oldest first.
    ''' </summary>
    Sub Load_Product_Details()


        sql = " Select  W.worker,Type,Entry_Date,Start_Time,End_Time, Worker_Id,Number_PCs,M.ID from  
                Manufacturing_Summary M, Setup_Workers W
                Where w.id=m.Worker_Id and MO_ID=@MO_ID 
                and m.delete_Flag='0' order by m.id asc
            "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@MO_ID", CStr(MO_ID))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()

        DG_Product_Details.DataSource = DT
        ' The grid's indexes run one ahead of the SELECT's column order, so column 8 is the
        ' summary row ID.
        DG_Product_Details.Columns(8).Visible = False
    End Sub

    ''' <summary>
    ''' Directory and File_Name are updated before the preview loads, so a file that fails to
    ''' display is still used by a later save.
    ''' </summary>
    Private Sub B_Upload_Click(sender As Object, e As EventArgs) Handles B_Upload.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()

        Try
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            Show_Gallery_Image()
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The new image is assigned before the old one is disposed, so the control never holds a
    ''' disposed image.
    ''' </summary>
    Private Sub Show_Gallery_Image()
        Dim Old_Image = PB_Gallery1.BackgroundImage
        PB_Gallery1.BackgroundImage = Load_Image_Copy(Directory)
        If Old_Image IsNot Nothing Then Old_Image.Dispose()
    End Sub

    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles B_Capture_Image.Click
        Frm_Capture_Image.Receiver = "Manufacturing Order"
        Frm_Capture_Image.Show()
    End Sub

    ''' <summary>
    ''' Passes the order and worker to either the giving or the receiving form by setting its
    ''' members before Show. The receiving form does not receive the image path.
    ''' </summary>
    Private Sub B_Open_Form_Click(sender As Object, e As EventArgs) Handles B_Open_Form.Click
        ' This checks the worker name and Worker_ID.
        If CB_Worker_Details.Text = "" OrElse Worker_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Worker Selection Is mandatory")
            Exit Sub
        End If
        If RB_Giving.Checked = True Then
            Frm_Operations_Manufacturing_Giving.MO_ID = MO_ID
            Frm_Operations_Manufacturing_Giving.T_Order_Description.Text = T_Description.Text
            Frm_Operations_Manufacturing_Giving.T_MO_ID.Text = MO_ID
            Frm_Operations_Manufacturing_Giving.Directory = Directory
            Frm_Operations_Manufacturing_Giving.CB_Worker.Text = CB_Worker_Details.Text
            Frm_Operations_Manufacturing_Giving.Worker_ID = Worker_ID

            Frm_Operations_Manufacturing_Giving.Receiver = "New"
            Frm_Operations_Manufacturing_Giving.Show()
        ElseIf RB_Receiving.Checked = True Then
            Frm_Operations_Manufacturing_Receiving.MO_ID = MO_ID

            Frm_Operations_Manufacturing_Receiving.T_Order_Description.Text = T_Description.Text
            Frm_Operations_Manufacturing_Receiving.T_MO_ID.Text = MO_ID
            Frm_Operations_Manufacturing_Receiving.CB_Worker.Text = CB_Worker_Details.Text
            Frm_Operations_Manufacturing_Receiving.Worker_ID = Worker_ID

            Frm_Operations_Manufacturing_Receiving.Receiver = "New"
            Frm_Operations_Manufacturing_Receiving.Show()
        End If
    End Sub

    Private Sub B_Finish_Order_Click(sender As Object, e As EventArgs) Handles B_Finish_Order.Click


    End Sub

    ''' <summary>
    ''' Only rows whose Type is Giving open a form, in View mode with that row's summary ID and
    ''' date. The row comes from the grid selection, not from the clicked cell's event arguments.
    ''' </summary>
    Private Sub DG_Product_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Product_Details.CellContentClick

        If DG_Product_Details(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString() = "Giving" Then
            Frm_Operations_Manufacturing_Giving.ID = DG_Product_Details(8, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Manufacturing_Giving.Entry_Date = DG_Product_Details(3, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Manufacturing_Giving.MO_ID = MO_ID
            Frm_Operations_Manufacturing_Giving.T_MO_ID.Text = T_Ref_Number.Text
            Frm_Operations_Manufacturing_Giving.T_Order_Description.Text = T_Description.Text
            Frm_Operations_Manufacturing_Giving.CB_Worker.Text = DG_Product_Details(1, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Manufacturing_Giving.Receiver = "View"
            Frm_Operations_Manufacturing_Giving.Show()

        Else

        End If
    End Sub

    ''' <summary>
    ''' Lists every order that is Pending and not soft-deleted; the grid is only filled by this
    ''' handler.
    ''' </summary>
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        sql = "Select ID,Entry_Date,Prefix,Ref,Ref_Number,Description,Qty,Image,Notes,Client_Notes from Manufacturing 
                Where Status='Pending' and Delete_Flag='0'
            "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()

        DG_Products.DataSource = DT
        ' As in the steps grid, indexes are one ahead of the SELECT, so this hides Image, ID,
        ' Prefix and Ref.
        DG_Products.Columns(8).Visible = False
        DG_Products.Columns(1).Visible = False

        DG_Products.Columns(3).Visible = False
        DG_Products.Columns(4).Visible = False
    End Sub

    Private Sub DG_Products_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Products.CellContentClick
        ' The grid's final row is never loaded as an order.
        If DG_Products.SelectedRows(0).Index = DG_Products.RowCount - 1 Then
            Exit Sub
        End If
        TC_Manufacturing.Controls.Add(TP_Details)
        TP_Details.Show()

        ' The ID text is converted implicitly to the Integer MO_ID; later columns map as 5
        ' Ref_Number, 6 Description, 7 Qty, 8 Image path, 9 Notes and 10 Client_Notes.
        MO_ID = DG_Products(1, DG_Products.SelectedRows(0).Index).Value.ToString()
        Entry_Date = DG_Products(2, DG_Products.SelectedRows(0).Index).Value.ToString()
        T_Ref_Number.Text = DG_Products(5, DG_Products.SelectedRows(0).Index).Value.ToString()
        T_Description.Text = DG_Products(6, DG_Products.SelectedRows(0).Index).Value.ToString()
        T_QTY.Text = DG_Products(7, DG_Products.SelectedRows(0).Index).Value.ToString()
        Directory = DG_Products(8, DG_Products.SelectedRows(0).Index).Value.ToString()
        T_Notes.Text = DG_Products(9, DG_Products.SelectedRows(0).Index).Value.ToString()
        T_Client_Notes.Text = DG_Products(10, DG_Products.SelectedRows(0).Index).Value.ToString()

        Try

            Show_Gallery_Image()
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        Catch
        End Try
        ' Runs after MO_ID is set, since the steps query filters on it; hiding B_Start_Order
        ' blocks a second insert for an existing order.
        Load_Product_Details()
        B_Start_Order.Visible = False

        P_Product.Visible = True
        TC_Manufacturing.Controls.Remove(TP_Summary)
        TC_Manufacturing.SelectTab(TP_Details)
    End Sub

    ''' <summary>
    ''' Resolves the selected worker name to its ID. When no row matches, the previous Worker_ID is
    ''' kept, unlike the TextChanged handler, which clears it.
    ''' </summary>
    Private Sub CB_Worker_Details_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Worker_Details.SelectedIndexChanged
        Try
            sql = " select ID FROM Setup_Workers where Delete_Flag='0' and Worker=@Worker "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Worker", CB_Worker_Details.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt)
            con.Close()
            If Dt.Rows.Count > 0 Then
                Worker_ID = Dt.Rows(0).Item(0).ToString
            End If
        Catch
            Worker_ID = ""

        End Try
    End Sub

    Private Sub P_Details_Paint(sender As Object, e As PaintEventArgs) Handles P_Details.Paint

    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click

    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click

        ' Default button 2 makes No the preselected answer.
        Dim I = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the order along with its details ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !")


        If I = vbYes Then
            ' Soft delete: the row stays but is flagged and stamped with the user and time, which
            ' hides it from B_Search. The form's own fields and grids are not refreshed
            ' afterwards.
            sql = " update Manufacturing set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@ID", CStr(MO_ID))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

    End Sub

    ''' <summary>
    ''' Returns to the summary tab and disables the details panel until B_New enables it again.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        P_Product.Visible = False
        P_Details.Enabled = False
        B_Start_Order.Visible = True
        TC_Manufacturing.Controls.Add(TP_Summary)
        TP_Summary.Show()
        Load_Pending_Products()

        TC_Manufacturing.Controls.Remove(TP_Details)
        TC_Manufacturing.SelectTab(TP_Summary)
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    Private Sub B_Lookup_Item_Click(sender As Object, e As EventArgs) Handles B_Lookup_Item.Click
        Frm_Lookup_Inventory_Items.Show()
    End Sub

    Private Sub Frm_Operations_Manufacturing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        ' Every query in the form uses this connection, built from the first appSettings entry.
        con = New SqlClient.SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Store_Directory = Frm_Main.Manufacturing_Order_Directory
        Load_Drop_Down_Lists()
        Load_Pending_Products()
        TC_Manufacturing.Controls.Remove(TP_Details)
    End Sub
    ''' <summary>
    ''' Fills the worker combo with non-deleted worker names in alphabetical order, copied cell by
    ''' cell from the DG_Temp grid.
    ''' </summary>
    Sub Load_Drop_Down_Lists()
        Try
            CB_Worker_Details.Items.Clear()
            sql = " Select Worker FROM Setup_Workers where Delete_Flag='0' order by Worker asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG_Temp.DataSource = DT
            Try
                Dim i As Integer = 0
                ' The loop stops once i reaches Rows.Count - 1, so the grid's last row is never
                ' added; a grid of 4 rows adds rows 0 to 2. Any error stops the loop silently and
                ' keeps the names added so far.
                Do
                    CB_Worker_Details.Items.Add(DG_Temp.Item(0, i).Value.ToString())
                    i += 1
                Loop Until i = DG_Temp.Rows.Count - 1
            Catch
            End Try

        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Only shows the summary grid; its rows are loaded by B_Search.
    ''' </summary>
    Sub Load_Pending_Products()
        DG_Products.Visible = True
    End Sub

    ''' <summary>
    ''' Runs on every keystroke as well as on selection, and sets Worker_ID to empty when the typed
    ''' text matches no active worker, which B_Open_Form then rejects.
    ''' </summary>
    Private Sub CB_Worker_Details_TextChanged(sender As Object, e As EventArgs) Handles CB_Worker_Details.TextChanged
        Try
            sql = " select ID FROM Setup_Workers where Delete_Flag='0' and Worker=@Worker "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Worker", CB_Worker_Details.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt)
            con.Close()
            If Dt.Rows.Count > 0 Then
                Worker_ID = Dt.Rows(0).Item(0).ToString
            Else
                Worker_ID = ""
            End If
        Catch
            Worker_ID = ""

        End Try
    End Sub
End Class
