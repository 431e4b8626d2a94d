' Handles the client edit form's related lists, record updates and attachments against SQL Server
' through the class-level sql, cmd, adp and con fields, which every method here reuses, so no two
' of them may run interleaved. Anniversary and secondary-client rows are added with a duplicate
' check or soft-deleted. Each soft-delete sets Delete_Flag to '1' and records the user and time,
' then reloads its grid. Client update and delete write the Clients row, optionally push the
' edited values into another open form, and close this form. Attachments are copied under a
' per-client folder, recorded in Client_Attachments, and listed in DG_Gallery.
Imports System.IO
Imports Newtonsoft.Json.Linq
Imports QRCoder
Imports Seagull.BarTender.Print
Imports System.Data.SqlClient
Partial Public Class Frm_Accounts_Client_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DG_Client_Anniversay_List with the live (Delete_Flag '0') anniversary rows of the
    ''' client whose id is in T_ID, oldest ID first. It is called after each add or delete so the
    ''' grid reflects the table.
    ''' </summary>
    Sub Load_Grid_Client_Anniversary_List()
        Try
            sql = " select ID, Type, Date FROM Client_Anniversary_List where delete_Flag ='0' and C_ID = @C_ID order by ID ASC "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_ID.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()

            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            ' Any failure above leaves the grid with its previous rows and shows a message.
            DG_Client_Anniversay_List.DataSource = dt
            ' Column index 1 is hidden here and is also where the delete handler reads the row id,
            ' so the grid's column layout and the select list must change together.
            DG_Client_Anniversay_List.Columns(1).Visible = False
        Catch
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Call Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        End Try
    End Sub
    ''' <summary>
    ''' Any content click in the secondary-client grid, on any column, opens the delete prompt for
    ''' the currently selected row rather than the clicked cell's row.
    ''' </summary>
    Private Sub DG_Client_Secondary_List_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_Client_Secondary_List.CellContentClick
        Try
            Dim msg = "Are you sure you want To delete the Entry ?"
            ' Yes/No buttons, a critical icon and the second button (No) as default, so pressing
            ' Enter cancels the delete.
            Dim style = vbYesNo + vbCritical + vbDefaultButton2
            Dim title = "Confirm Delete !"
            Dim response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
            If response = vbYes Then
                Try
                    ' A new transaction is begun only when the connection was closed; if it was
                    ' already open, the transaction field keeps whatever it held before.
                    If con.State = ConnectionState.Closed Then
                        con.Open()
                        transaction = con.BeginTransaction
                    End If
                    ' Transaction_Failed is form-level state read after the Try block. If the user
                    ' answers No, it keeps the value an earlier operation left, and the reload
                    ' below depends on that value.
                    Transaction_Failed = "0"
                    sql = " Update Client_Secondary_List Set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_User= @Delete_User  where id= @ID"
                    cmd = New SqlCommand(sql, con)
                    ' The delete time is stored as text produced by CStr, so its format follows
                    ' the current culture settings.
                    cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Delete_User", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    ' The row id is read from column 1 of the first selected row. With no row
                    ' selected this throws, and the handler below rolls back and reports failure.
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Client_Secondary_List.Item(1, DG_Client_Secondary_List.SelectedRows(0).Index).Value.ToString()
                    cmd.Transaction = transaction

                    cmd.ExecuteNonQuery()
                    transaction.Commit()
                Catch ex As Exception
                    ' Rolls back first, then closes the connection. The Finally block repeats the
                    ' close check, so reaching it with the connection already closed is harmless.
                    If Not transaction Is Nothing Then
                        transaction.Rollback()
                    End If
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                    Transaction_Failed = "1"
                    Call Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
                Finally
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                End Try

            End If
        Catch
        End Try
        ' Reloads the secondary list only when the delete committed, or when no delete ran and
        ' Transaction_Failed was already "0".
        If Transaction_Failed = "0" Then
            Load_Grid_Secondary_Client_Info()

        End If
    End Sub

    ''' <summary>
    ''' Adds an anniversary entry of the chosen type for this client. A type that already has a live
    ''' entry for the same client is refused, so each client holds at most one live row per type.
    ''' </summary>
    Private Sub BP_Add_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BP_Add_2.Click
        If CB_Type.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Type can not be Empty", MsgBoxStyle.Information)
            Exit Sub
        End If

        Try
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction
            End If
            Transaction_Failed = "0"
            ' Counts live rows of this type for this client inside the same transaction as the
            ' insert. For example, a client with one live "Wedding" row gives a count of 1, and a
            ' second "Wedding" entry is refused.
            sql = " select count(ID) FROM Client_Anniversary_List where Type=@Type and delete_flag=0 and C_ID=@C_ID "


            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = CB_Type.Text.ToString
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_ID.Text.ToString()
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            cmd.Transaction = transaction

            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            If dt.Rows(0).ItemArray(0) > 0 Then
                Call Cls_Other_Functions.LocalizedMsgBox("Already Exists!", MsgBoxStyle.Information)
                ' Leaving here skips the commit. The Finally block still closes the connection,
                ' and the success message is not shown because execution never reaches it.
                Exit Sub
            End If
            sql = "insert into Client_Anniversary_List (C_ID,Date,Type,delete_flag) values " +
                "(@C_ID,@Date,@Type,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_ID.Text
            ' The date is saved as the picker's displayed text, not as a date value.
            cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = DTP_Date.Text
            cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = CB_Type.Text
            cmd.Transaction = transaction

            cmd.ExecuteNonQuery()
            transaction.Commit()

        Catch ex As Exception
            If Not transaction Is Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Transaction_Failed = "1"
            Call Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")


        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try

        ' On success the list is reloaded and the type box cleared, ready for the next entry.
        If Transaction_Failed = "0" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information)
            Load_Grid_Client_Anniversary_List()
            CB_Type.Text = ""


        End If
    End Sub

    ''' <summary>
    ''' Same confirm, soft-delete and reload flow as the secondary list, applied to
    ''' Client_Anniversary_List and its grid.
    ''' </summary>
    Private Sub DG_Client_Anniversay_List_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_Client_Anniversay_List.CellContentClick


        Try
            Dim msg = "Are you sure you want To delete the Entry ?"
            Dim style = vbYesNo + vbCritical + vbDefaultButton2
            Dim title = "Confirm Delete !"
            Dim response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
            If response = vbYes Then
                Try
                    If con.State = ConnectionState.Closed Then
                        con.Open()
                        transaction = con.BeginTransaction
                    End If
                    Transaction_Failed = "0"
                    sql = " Update Client_Anniversary_List Set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_User= @Delete_User  where id= @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Delete_User", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    ' Reads the id from column 1, the column Load_Grid_Client_Anniversary_List
                    ' hides.
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Client_Anniversay_List.Item(1, DG_Client_Anniversay_List.SelectedRows(0).Index).Value.ToString()
                    cmd.Transaction = transaction

                    cmd.ExecuteNonQuery()
                    transaction.Commit()
                Catch ex As Exception
                    If Not transaction Is Nothing Then
                        transaction.Rollback()
                    End If
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                    Transaction_Failed = "1"
                    Call Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
                Finally
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                End Try

            End If
        Catch
        End Try
        If Transaction_Failed = "0" Then
            Load_Grid_Client_Anniversary_List()

        End If
    End Sub

    ''' <summary>
    ''' Receiver is assigned before Show, so the value is already in place when the capture form
    ''' starts.
    ''' </summary>
    Private Sub B_Capture_Image_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BP_utton4.Click
        Frm_Capture_Image.Receiver = "Client New"
        Frm_Capture_Image.Show()
    End Sub

    ''' <summary>
    ''' Saves the edited client after confirmation. It validates the inputs, checks that the code is
    ''' not used by another live client, then writes the Clients row. A second statement records the
    ''' image file, and the method finally hands selected values to the calling form before closing
    ''' this one.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Update1.Click
        Dim msg = "Are you sure you want to Update this Client ?"
        Dim style = vbYesNo + vbCritical + vbDefaultButton2
        Dim title = "Confirm Update !"
        Dim response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
        If response = vbYes Then


            ' Each check exits on its first failure, so the user sees one message at a time, in
            ' this order.
            If T_Name.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Name Is Mandatory", MsgBoxStyle.Information)
                Exit Sub
            End If
            If T_Mobile.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Mobile Is Mandatory", MsgBoxStyle.Information)
                Exit Sub
            End If
            If CB_Warehouse.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Warehouse Is Mandatory", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' A fidelity discount value is required only when the fidelity box is ticked.
            If CB_Fidelity.Checked = True And T_Discount.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Fidelity Discount Is Mandatory", MsgBoxStyle.Information)
                Exit Sub
            End If
            If CB_Warehouse.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Warehouse is Mandatory", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' When the main form's Mobile_Mandatory setting is "1", the mobile number must also be
            ' at least eight characters long. For example, "1234567" (seven characters) is
            ' rejected.
            If Frm_Main.Mobile_Mandatory = "1" Then
                If Len(T_Mobile.Text) < 8 Then
                    Cls_Other_Functions.LocalizedMsgBox("Mobile Number is mandatory")
                    Exit Sub
                End If
            End If
            ' Counts live clients other than this one that have the same non-empty code. An empty
            ' code never matches because of the code <> '' test, so many clients may leave it
            ' blank.
            sql = " select count(id) from Clients where ( code=@Code and code <>'') and id <>@ID and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Code", SqlDbType.NVarChar).Value = T_Code.Text
            cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = T_ID.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            Try
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            ' The count is read back through the DG grid's first cell after binding the result
            ' table to it.
            Dim c_records As Integer = DG.Item(0, 0).Value
            ' A count of 1 means another live client already uses this code.
            If c_records = 1 Then
                Call Cls_Other_Functions.LocalizedMsgBox("Magnetic Card Already used for a different client", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Blank numeric fields are set to "0" in the text boxes themselves, so both the saved
            ' value and the form show 0.
            If T_Discount.Text = "" Then
                T_Discount.Text = "0"
            End If

            ' Checkbox states are converted to the "1"/"0" strings the flag columns store.
            If CB_Block_Client.Checked = True Then
                Block_Client = "1"
            Else
                Block_Client = "0"
            End If
            If CB_Skip_Bill.Checked = True Then
                Skip_Bill = "1"
            Else
                Skip_Bill = "0"
            End If
            If CB_Bday_Flag.Checked = True Then
                BDAY_FLAG = "1"
            Else
                BDAY_FLAG = "0"
            End If
            If CB_Wholesaler.Checked = True Then
                Wholesaler = "1"
            Else
                Wholesaler = "0"
            End If
            If T_Default_Labor_Per_Gram.Text = "" Then
                T_Default_Labor_Per_Gram.Text = "0"
            End If
            If T_Default_Loss_Percentage.Text = "" Then
                T_Default_Loss_Percentage.Text = "0"
            End If

            ' The fingerprint column Thumbimp is written only when a Template is loaded. Otherwise
            ' the shorter statement leaves the stored value untouched.
            If Template IsNot Nothing Then
                sql = "Update Clients set
                        Wholesaler=@Wholesaler, Town=@Town, State=@State, PostCode=@PostCode,
                        Instagram=@Instagram, Skip_Bill=@Skip_Bill,Country=@Country,Warehouse=@Warehouse,Thumbimp=@ThumbImp, Ring_Size=@Ring_Size,BDAY_FLAG=@BDAY_FLAG,Block_Client=@Block_Client,Name=@Name, mobile=@mobile,MOF=@MOF,email=@email,address=@address,Active_Date=@Active_Date,remarks=@remarks, delete_flag=@delete_flag,DOB=@DOB, Fidelity_Discount=@Fidelity_Discount,Code=@Code,Groups=@Groups,Reference=@Reference,Default_Loss_Percentage=@Default_Loss_Percentage,Default_Labor_Per_Gram=@Default_Labor_Per_Gram where id= @ID"
            Else
                sql = "Update Clients set  Wholesaler=@Wholesaler,  Town=@Town, State=@State, PostCode=@PostCode, Instagram=@Instagram, Skip_Bill=@Skip_Bill,Country=@Country,Warehouse=@Warehouse,Ring_Size=@Ring_Size,BDAY_FLAG=@BDAY_FLAG,Block_Client=@Block_Client,Name=@Name, mobile=@mobile,MOF=@MOF,email=@email,address=@address,Active_Date=@Active_Date,remarks=@remarks, delete_flag=@delete_flag,DOB=@DOB, Fidelity_Discount=@Fidelity_Discount,Code=@Code,Groups=@Groups,Reference=@Reference,Default_Loss_Percentage=@Default_Loss_Percentage,Default_Labor_Per_Gram=@Default_Labor_Per_Gram where id= @ID"


            End If

            cmd = New SqlCommand(sql, con)
            ' Template is serialized into memory and sent as raw bytes. The @ThumbImp parameter is
            ' added only when the statement above refers to it.
            If Template IsNot Nothing Then
                Dim strmMemoryStream As New MemoryStream()
                Template.Serialize(strmMemoryStream)
                cmd.Parameters.Add("@ThumbImp", SqlDbType.VarBinary).Value = strmMemoryStream.ToArray()
            End If

            cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = T_ID.Text.ToString()
            cmd.Parameters.Add("@Skip_Bill", SqlDbType.NVarChar).Value = Skip_Bill
            cmd.Parameters.Add("@Instagram", SqlDbType.NVarChar).Value = T_Instagram.Text
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Ring_Size", SqlDbType.NVarChar).Value = T_Ring_Size.Text
            cmd.Parameters.Add("@BDAY_FLAG", SqlDbType.NVarChar).Value = BDAY_FLAG
            cmd.Parameters.Add("@Block_Client", SqlDbType.NVarChar).Value = Block_Client
            cmd.Parameters.Add("@Wholesaler", SqlDbType.NVarChar).Value = Wholesaler
            cmd.Parameters.Add("@mobile", SqlDbType.NVarChar).Value = T_Mobile.Text
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name.Text
            cmd.Parameters.Add("@MOF", SqlDbType.NVarChar).Value = T_MOF.Text
            cmd.Parameters.Add("@email", SqlDbType.NVarChar).Value = T_EMAIL.Text
            cmd.Parameters.Add("@address", SqlDbType.NVarChar).Value = T_Address.Text
            cmd.Parameters.Add("@Active_Date", SqlDbType.NVarChar).Value = DTP_Active_Date.Text
            cmd.Parameters.Add("@remarks", SqlDbType.NVarChar).Value = T_Remarks.Text
            cmd.Parameters.Add("@delete_flag", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@DOB", SqlDbType.NVarChar).Value = DTP_DOB.Text
            cmd.Parameters.Add("@Fidelity_Discount", SqlDbType.NVarChar).Value = T_Discount.Text
            cmd.Parameters.Add("@Code", SqlDbType.NVarChar).Value = T_Code.Text
            cmd.Parameters.Add("@Groups", SqlDbType.NVarChar).Value = CB_Group.Text
            cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = T_Reference.Text
            cmd.Parameters.Add("@Country", SqlDbType.NVarChar).Value = CB_Country.Text
            cmd.Parameters.Add("@Town", SqlDbType.NVarChar).Value = T_TOWN.Text
            cmd.Parameters.Add("@State", SqlDbType.NVarChar).Value = T_STATE.Text
            cmd.Parameters.Add("@PostCode", SqlDbType.NVarChar).Value = T_POSTCODE.Text
            ' Account_Balance_Silver is not in either statement, so an update keeps its stored value.
            cmd.Parameters.Add("@Account_Balance_Silver", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Default_Loss_Percentage", SqlDbType.NVarChar).Value = T_Default_Loss_Percentage.Text
            cmd.Parameters.Add("@Default_Labor_Per_Gram", SqlDbType.NVarChar).Value = T_Default_Labor_Per_Gram.Text

            ' The Clients update runs outside any transaction. If the image update further down
            ' fails, this first write stays saved.
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try

            ' A non-empty File_Name means an image was chosen or captured. Its directory comes
            ' from the main form's Client_Image_Directory before Create_Client_Image runs.
            If Not File_Name = "" Then
                C_Directory = Frm_Main.Client_Image_Directory
                Create_Client_Image()
            Else
                ' With no image, a fixed placeholder name and folder are recorded instead.
                File_Name = "Empty.jpg"
                C_Directory = "C:\Backoffice\Gallery\"
            End If
            sql = "Update Clients Set Image_File_Name=@Image_File_Name, Image_File_Directory=@Image_File_Directory
                        where id=@C_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Image_File_Name", SqlDbType.NVarChar).Value = File_Name
            ' The directory column gets the full path: for example "C:\Backoffice\Gallery\" +
            ' "Empty.jpg" gives "C:\Backoffice\Gallery\Empty.jpg".
            cmd.Parameters.Add("@Image_File_Directory", SqlDbType.NVarChar).Value = C_Directory + File_Name
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_ID.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' When opened from the sales order form, the saved details are copied into that form's
            ' fields and variables so the order picks up the edited client.
            If Receiver = "Sales New" Then
                Frm_Operations_Sales_Order.Mobile = T_Mobile.Text.Trim
                Frm_Operations_Sales_Order.T_Client_Name.Text = T_Name.Text.Trim
                Frm_Operations_Sales_Order.Email = T_EMAIL.Text.Trim
                Frm_Operations_Sales_Order.MOF = T_MOF.Text
                Frm_Operations_Sales_Order.Address = T_Address.Text
                Frm_Operations_Sales_Order.Client_Discount = T_Discount.Text
                ' Town, state and postcode are appended to the address on new lines, each only if
                ' non-blank. For example, "Main St" with town "Paris", no state and postcode
                ' "75001" becomes three lines: "Main St", "Paris", "75001".
                If T_TOWN.Text.Trim <> "" Then
                    Frm_Operations_Sales_Order.Address += vbNewLine & T_TOWN.Text.Trim
                End If
                If T_STATE.Text.Trim <> "" Then
                    Frm_Operations_Sales_Order.Address += vbNewLine & T_STATE.Text.Trim
                End If
                If T_POSTCODE.Text.Trim <> "" Then
                    Frm_Operations_Sales_Order.Address += vbNewLine & T_POSTCODE.Text.Trim
                End If
                Frm_Operations_Sales_Order.Country = CB_Country.Text
                If CB_Wholesaler.Checked = True Then
                    Frm_Operations_Sales_Order.Wholesaler = "1"
                Else
                    Frm_Operations_Sales_Order.Wholesaler = "0"

                End If
            ElseIf Receiver = "Production List Template1" Then
                Frm_Operations_Production_Orders_Template1.T_Client_Name.Text = T_Name.Text.Trim
            End If
            Call Cls_Other_Functions.LocalizedMsgBox("Client Successfully Updated", MsgBoxStyle.Information)

            ' Customer 360 is refreshed only if an instance is already open, so saving never opens
            ' that form.
            If Application.OpenForms().OfType(Of Frm_Customer_360).Any Then
                Frm_Customer_360.Load_Client_Details()
            End If
            Me.Close()


        End If
    End Sub

    ''' <summary>
    ''' Soft-deletes the whole client after confirmation by setting delete_flag to '1' with the user
    ''' and time, then closes the form. The row stays in Clients, and the live-only queries skip it.
    ''' </summary>
    Private Sub B_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Delete1.Click
        Dim msg = "Are you sure you want To Delete this client ?"
        Dim style = vbYesNo + vbCritical + vbDefaultButton2
        Dim title = "Confirm Delete !"
        Dim response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
        If response = vbYes Then
            sql = " Update Clients Set delete_flag='1',delete_user=@Delete_User,delete_date =@Delete_Date where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Delete_User", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = CStr(Now)
            cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = T_ID.Text.ToString()
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Call Cls_Other_Functions.LocalizedMsgBox("Client Successfully Deleted", MsgBoxStyle.Information)
            Me.Close()
        End If
    End Sub

    Private Sub B_Close1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Attaches a file to a saved client. The client must have an id and the attachment a
    ''' description before the file picker is shown.
    ''' </summary>
    Private Sub B_Upload_Document_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Upload_Document.Click
        If T_ID.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("You Need to save the Client first")
            Exit Sub
        ElseIf T_Description.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Description is mandatory")
            Exit Sub
        End If

        OpenFileDialog1.Filter = "Files (*.*) |*.*"
        ' Cancelling the dialog clears FileName, so the empty-name check below stops the upload.
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            OpenFileDialog1.FileName = ""
        End If


        Directory_Attachment = OpenFileDialog1.FileName
        File_Attachment = OpenFileDialog1.SafeFileName
        If Directory_Attachment = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("File Name is empty; Upload not successful")
            Exit Sub
        End If


        ' Each client gets its own folder under the image directory. For example, client id 42
        ' gives the client image directory followed by "42\Attachments\".
        Dim New_Attachment_Directory As String = Frm_Main.Client_Image_Directory + T_ID.Text + "\Attachments\"
        If Not IO.Directory.Exists(New_Attachment_Directory) Then
            IO.Directory.CreateDirectory(New_Attachment_Directory)
        End If

        ' Copying a file onto itself throws, so a file already in the folder is only recorded
        ' again. A new file whose name is already taken on disk is stored under a unique
        ' prefixed name.
        Dim Stored_Path As String = New_Attachment_Directory + File_Attachment
        If Directory_Attachment <> Stored_Path Then
            If IO.File.Exists(Stored_Path) Then
                Stored_Path = New_Attachment_Directory + Guid.NewGuid().ToString("N") + "_" + File_Attachment
            End If
            IO.File.Copy(Directory_Attachment, Stored_Path, True)
        End If


        ' File_Name keeps the user's original name for display, while File_Directory holds the
        ' actual stored path, which may carry the unique prefix added above.
        sql = "Insert into Client_Attachments (Entry_Date,C_ID,Description,File_Name,
                    File_Directory,Delete_Flag) 
                values(@Entry_Date,@C_ID,@Description,@File_Name,@File_Directory,@Delete_Flag) 
                "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.VarChar).Value = T_ID.Text
        cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = T_Description.Text
        cmd.Parameters.Add("@File_Name", SqlDbType.VarChar).Value = File_Attachment
        cmd.Parameters.Add("@File_Directory", SqlDbType.VarChar).Value = Stored_Path
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.VarChar).Value = "0"
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Clears the description and the attachment variables after the record is saved.
        T_Description.Clear()
        File_Attachment = ""
        Directory_Attachment = ""
        Load_User_Attachments()

        ' The delete button is hidden because no attachment is selected after the list is
        ' reloaded.
        B_Delete_Document.Visible = False

    End Sub
    ''' <summary>
    ''' Lists the live attachments of the current client in DG_Gallery. It does nothing for an
    ''' unsaved client, and it is called after each upload and delete.
    ''' </summary>
    Sub Load_User_Attachments()

        If T_ID.Text = "" Then
            Exit Sub
        End If

        sql = "Select ID, Entry_Date, Description,File_Name,File_Directory
            from Client_Attachments where C_ID=@C_ID and delete_flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.VarChar).Value = T_ID.Text

        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Gallery.DataSource = dt

        ' Columns 1 and 5 are hidden by position, so these indices are tied to the grid's column
        ' layout and the order of the select list.
        DG_Gallery.Columns(1).Visible = False
        DG_Gallery.Columns(5).Visible = False


    End Sub


    ''' <summary>
    ''' Soft-deletes the attachment whose id is in Attachment_ID. An empty id means nothing is
    ''' selected, and the record is only flagged. The stored file is not removed from disk.
    ''' </summary>
    Private Sub B_Delete_Document_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Delete_Document.Click
        If Attachment_ID = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Select Attachement to delete")
            Exit Sub
        End If
        ' Critical icon with No as the default button, so Enter cancels.
        Dim msg_response As MsgBoxResult = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to delete the attached file?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !")

        If msg_response = MsgBoxResult.Yes Then
            sql = "Update Client_Attachments Set Delete_Flag=@Delete_Flag,
                Delete_Date=@Delete_Date,Delete_User=@Delete_User where ID=@ID
                                "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = Attachment_ID
            cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Delete_User", SqlDbType.VarChar).Value = (Frm_Login.T_USER.Text.ToUpper)

            cmd.Parameters.Add("@Delete_Flag", SqlDbType.VarChar).Value = "1"
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            B_Delete_Document.Visible = False
            Load_User_Attachments()
        End If
    End Sub

    ''' <summary>
    ''' Opens the path currently held in Directory_Attachment with its associated program. Any
    ''' exception, such as an empty path after an upload has cleared it, is swallowed silently.
    ''' </summary>
    Private Sub DG_Gallery_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_Gallery.CellContentDoubleClick
        Try
            If T_ID.Text <> "" Then
                System.Diagnostics.Process.Start(Directory_Attachment)
            End If

            ' Turning TopMost off lets the launched program appear above this form. It is only
            ' reached if the launch did not throw.
            TopMost = False
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Passes the Instagram text to the shell, which opens it with whatever handler is registered
    ''' for that kind of text, such as a browser for a web address. Blank text is ignored.
    ''' </summary>
    Private Sub T_Instagram_DoubleClick(sender As Object, e As EventArgs) Handles T_Instagram.DoubleClick
        TopMost = False
        If T_Instagram.Text <> "" Then
            Dim a As String = T_Instagram.Text

            System.Diagnostics.Process.Start(a)
        End If
    End Sub
End Class
