' Creates, edits and soft-deletes a user/employee row in the Users table, and manages that user's
' linked warehouses and document attachments. On load the form fills its warehouse and profile
' lists, then either prepares a blank entry (Receiver = "New") or reads the row for ID plus its
' attachments and warehouse links keyed by U_ID. Saving inserts the row and takes the new identity
' into U_ID; updating rewrites every field for ID; both re-encode the preview picture into
' Image_DB and include ThumbImp only when a fingerprint Template is held. All queries share one
' connection and the scratch sql/cmd/adp fields, each opening and closing the connection around
' its own call.
Imports System.IO

''' <summary>
''' Callers are expected to set Receiver and, for an existing user, both ID (used to read and update
''' the Users row) and U_ID (used for delete, attachments, warehouse links and face detection)
''' before the form loads.
''' </summary>
Public Class Frm_New_User
    ''' <summary>
    ''' Scratch fields overwritten by every query in the form; each method builds its own command
    ''' from them immediately before running it, so nothing here survives between calls.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Single connection shared by all methods; each query opens it and closes it again, and
    ''' opening it while it is still open throws InvalidOperationException.
    ''' </summary>
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Dim Template As DPFP.Template
    ''' <summary>
    ''' Receiver = "New" selects insert mode in Load; ID is the Users row key that is read and
    ''' updated in edit mode.
    ''' </summary>
    Public Receiver, ID As String
    ''' <summary>
    ''' U_ID stays empty until a user is saved or supplied by the caller, and the attachment and
    ''' warehouse handlers refuse to run while it is empty. A_ID is the linked Other_Accounts key;
    ''' an empty value is stored as "0".
    ''' </summary>
    Public U_ID, A_ID As String
    Public W_ID As String
    ''' <summary>
    ''' One dialog shared by the image and document uploads, so each handler sets Filter itself.
    ''' </summary>
    Dim OpenFileDialog1 As New OpenFileDialog
    ''' <summary>
    ''' Directory holds the full path of the image picked in B_Upload_Image_Click and File_Name its
    ''' bare name; User_Directory starts as the base user folder and is extended in place by
    ''' B_Upload_Document_Click and Create_Image_User.
    ''' </summary>
    Public Directory, File_Name, Image_Directory, User_Directory As String
    ''' <summary>
    ''' Directory_Attachment and File_Attachment describe the document being uploaded or the one
    ''' picked in DG_Gallery; Attachment_ID is the User_Attachments row selected for deletion.
    ''' </summary>
    Dim Directory_Attachment, File_Attachment, Attachment_ID As String
    Dim strFileToEncrypt, strFileToDecrypt, strOutputEncrypt, strOutputDecrypt As String
    Dim fsInput, fsOutput As System.IO.FileStream
    ''' <summary>
    ''' Derives a 32-byte key by hashing the password with SHA-512 and keeping the first half of the
    ''' 64-byte digest.
    ''' </summary>
    Private Function CreateKey(ByVal strPassword As String) As Byte()
        Dim chrData As Char() = strPassword.ToCharArray
        ' GetUpperBound gives the last index, so bytDataToHash(intLength) has one slot per
        ' character; an empty password gives upper bound -1 and a zero-length array, so zero bytes
        ' are hashed.
        Dim intLength As Integer = chrData.GetUpperBound(0)
        Dim bytDataToHash(intLength) As Byte
        For i As Integer = 0 To chrData.GetUpperBound(0)
            ' Each character becomes one byte from its Asc code; a code outside 0 to 255 makes
            ' CByte throw OverflowException.
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next

        Dim SHA512 As New System.Security.Cryptography.SHA512Managed
        Dim bytResult As Byte() = SHA512.ComputeHash(bytDataToHash)
        Dim bytKey(31) As Byte

        For i As Integer = 0 To 31
            bytKey(i) = bytResult(i)
        Next

        Return bytKey
    End Function

    ''' <summary>
    ''' Same hashing as CreateKey, but returns the 16 digest bytes that follow the key bytes, so key
    ''' and IV never overlap for a given password.
    ''' </summary>
    Private Function CreateIV(ByVal strPassword As String) As Byte()
        Dim chrData As Char() = strPassword.ToCharArray
        Dim intLength As Integer = chrData.GetUpperBound(0)
        Dim bytDataToHash(intLength) As Byte
        For i As Integer = 0 To chrData.GetUpperBound(0)
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next

        Dim SHA512 As New System.Security.Cryptography.SHA512Managed
        Dim bytResult As Byte() = SHA512.ComputeHash(bytDataToHash)
        Dim bytIV(15) As Byte

        ' Index shift: i = 32 fills bytIV(0) and i = 47 fills bytIV(15).
        For i As Integer = 32 To 47
            bytIV(i - 32) = bytResult(i)
        Next

        Return bytIV
    End Function

    ''' <summary>
    ''' Builds both lookup lists from the database before deciding between new and edit mode, so
    ''' Load_User_Details sets profile and warehouse text on lists that are already bound.
    ''' </summary>
    Private Sub Frm_New_User_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlClient.SqlConnection
        ' Takes the first appSettings entry by position, so the connection string must stay first
        ' in the config file's appSettings section.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)
        User_Directory = Frm_Main.User_Directory
        ' The fingerprint button and label are shown only when the main form's flag is exactly "1"
        ' after trimming.
        If Frm_Main.Finger_Print_Aaccess.Trim = "1" Then
            BP_ThumpImp.Visible = True
            L_Finger_Print.Visible = True
        Else
            BP_ThumpImp.Visible = False
            L_Finger_Print.Visible = False
        End If

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        'Warehouse visibility
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        'Warehouse Modification
        If (Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1) Then
            ' The list is locked only when Gen_Update_Warehouse is "OFF" and Dynamic_Warehouse is
            ' not 1; "OFF" together with Dynamic_Warehouse = 1 leaves it editable.
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        'warehouses
        CB_Warehouse.Items.Clear()
        ' The union appends a synthetic row with ID '0' named 'All', which B_Add_Warehouse_Click
        ' turns back into W_ID '0'; only warehouses with Delete_Flag '0' are listed.
        sql = " select ID,Warehouse FROM Setup_warehouses Where Delete_Flag='0'  
         union all
                Select '0','All' as Dummy
order by ID asc
            "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        CB_Warehouse.DataSource = dt
        CB_Warehouse.DisplayMember = dt.Columns("Warehouse").ToString
        CB_Warehouse.ValueMember = dt.Columns("ID").ToString

        'PROFILE/ACCESS RIGHT
        CB_Access_Right.Items.Clear()
        ' 'No Access' is filtered out of Profiles and re-added as one synthetic row with ID '0',
        ' so the list holds exactly one 'No Access' entry whether or not the table has one.
        sql = " select ID,Profile_Name FROM Profiles where profile_Name not in ('No Access')
                 union all
                Select '0','No Access' as Dummy
               Order by ID asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        CB_Access_Right.DataSource = dt2
        CB_Access_Right.DisplayMember = dt2.Columns("Profile_Name").ToString
        CB_Access_Right.ValueMember = dt2.Columns("ID").ToString

        ' Runs before the mode check; with U_ID empty, as for a new user, it returns without
        ' querying.
        Load_User_Warehouses()
        ' Receiver decides which action buttons exist: "New" shows only Save, anything else shows
        ' Update and Delete and loads the stored row.
        If Receiver = "New" Then
            B_Save.Visible = True
            B_Update.Visible = False
            B_Delete.Visible = False
            ' A default password is pre-filled so a new user passes the mandatory-password check
            ' unless the box is cleared.
            T_Password.Text = "123"
            T_User.Focus()
        Else
            B_Save.Visible = False
            B_Update.Visible = True
            B_Delete.Visible = True
            ' The user name is locked in edit mode; the UPDATE statements never write User_Name.
            T_User.Enabled = False
            Load_User_Details()
            Load_User_Attachments()
        End If
    End Sub

    ''' <summary>
    ''' Opens the capture form modelessly through its default instance, tagging the request with
    ''' Receiver "User".
    ''' </summary>
    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        Frm_Capture_Image.Receiver = "User"
        Frm_Capture_Image.Show()
    End Sub

    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            PB_Gallery1.BackgroundImage = Image.FromFile(OpenFileDialog1.FileName)
            ' These assignments follow Image.FromFile, so a file that fails to load as an image
            ' leaves Directory and File_Name at their previous values while the empty Catch hides
            ' the error. The loaded file stays locked while the preview holds the image.
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Copies the Users row for ID into the controls, then loads the stored picture, the linked
    ''' account name and the fingerprint template; any exception ends it silently through the outer
    ''' Catch.
    ''' </summary>
    Sub Load_User_Details()
        Try
            sql = "Select User_Name, Password, Code, Active_Date,Profile,Mobile,Rate_Hour,Annual_Leave,Emergency_Contact,Remarks,Generate_Salary_Flag,A_ID,
                Image_File_Name,Image_File_Directory,Warehouse,First_Name,Last_Name,
            DOB,SSN,Job_Title,Phone_Number,Email,Basic_Salary,Hour_Month,Overtime_Flag,
            Overtime_Rate_Hour,Remarks,Image_DB
                from Users where id= @ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            ' Edit mode reads by ID; U_ID is not consulted here.
            cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = ID
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            If dt.Rows.Count <> 0 Then
                ' ItemArray positions follow the SELECT list: 0 User_Name, 1 Password, 2 Code, 3
                ' Active_Date, 4 Profile, 5 Mobile, 7 Annual_Leave, 8 Emergency_Contact;
                ' reordering the SELECT breaks these reads.
                T_User.Text = dt.Rows(0).ItemArray(0).ToString
                T_Password.Text = dt.Rows(0).ItemArray(1).ToString
                ' The stored Password is passed through Security1.decryptString for display; Save
                ' and Update pass the box through encryptString before writing.
                T_Password.Text = Security1.decryptString(T_Password.Text)
                T_Code.Text = dt.Rows(0).ItemArray(2).ToString
                DTP_Active_Date.Text = String.Format("{0:d}", dt.Rows(0).ItemArray(3))
                CB_Access_Right.Text = dt.Rows(0).ItemArray(4).ToString
                ' The Phone_Number assignment further down replaces this Mobile value, so the box
                ' ends up showing Phone_Number.
                T_Phone_Number.Text = dt.Rows(0).ItemArray(5).ToString
                T_Annual_Leaves.Text = dt.Rows(0).ItemArray(7).ToString
                T_Emergency_Contact.Text = dt.Rows(0).ItemArray(8).ToString
                T_Remarks.Text = dt.Rows(0)("Remarks").ToString
                File_Name = dt.Rows(0)("Image_File_name").ToString
                Image_Directory = dt.Rows(0)("Image_File_Directory").ToString
                CB_Warehouse.Text = dt.Rows(0)("Warehouse").ToString
                T_First_Name.Text = dt.Rows(0)("First_Name").ToString
                T_Last_Name.Text = dt.Rows(0)("Last_Name").ToString
                DTP_DOB.Text = String.Format("{0:d}", dt.Rows(0)("DOB"))
                T_SSN.Text = dt.Rows(0)("SSN").ToString
                T_Job_Title.Text = dt.Rows(0)("Job_Title").ToString
                T_Phone_Number.Text = dt.Rows(0)("Phone_Number").ToString
                T_Email.Text = dt.Rows(0)("Email").ToString
                T_Basic_Salary.Text = dt.Rows(0)("Basic_Salary").ToString
                T_Hours_Month.Text = dt.Rows(0)("Hour_Month").ToString
                ' Flags are stored as text; only "1" after trimming counts as checked, and
                ' anything else, including NULL (which gives an empty string), counts as
                ' unchecked.
                If dt.Rows(0)("Overtime_Flag").ToString.Trim = "1" Then
                    CB_Overtime.Checked = True
                Else
                    CB_Overtime.Checked = False
                End If
                If dt.Rows(0)("Generate_Salary_Flag").ToString.Trim = "1" Then
                    CB_Generate_Salary.Checked = True
                Else
                    CB_Generate_Salary.Checked = False
                End If
                T_Overtime_Rate_Hour.Text = dt.Rows(0)("Overtime_Rate_Hour").ToString
                T_Rate_Hour.Text = dt.Rows(0)("Rate_Hour").ToString
                T_Remarks.Text = dt.Rows(0)("Remarks").ToString
                ' Images_Location picks the source: "DB" reads the bytes from Image_DB, any other
                ' value treats Image_File_Directory as a full file path.
                If Frm_Main.Images_Location = "DB" Then
                    'DB saved Image 
                    Try
                        Dim mstream As New System.IO.MemoryStream(CType(dt.Rows(0)("Image_DB"), [Byte]()))
                        Using Loaded_Image As Image = Image.FromStream(mstream)
                            ' Copying into a new Bitmap lets the decoded image and its stream be
                            ' released while the preview keeps an independent copy.
                            PB_Gallery1.BackgroundImage = New Bitmap(Loaded_Image)
                        End Using
                        mstream.Dispose()
                    Catch
                        ' A NULL Image_DB cannot be cast to Byte(), so the Catch clears the
                        ' preview instead.
                        PB_Gallery1.BackgroundImage = Nothing
                    End Try
                Else
                    'directory saved image
                    Try
                        PB_Gallery1.BackgroundImage = Image.FromFile(Image_Directory)
                        PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                    Catch
                        ' A missing or unreadable file falls back to a fixed placeholder image; if
                        ' that also fails, the outer Catch ends the method.
                        PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                        PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                    End Try
                End If
                ' Only a non-blank A_ID triggers the account-name lookup; A_ID keeps the trimmed
                ' value for the save checks.
                If dt.Rows(0)("A_ID").ToString.Trim <> "" Then
                    A_ID = dt.Rows(0)("A_ID").ToString.Trim
                    sql = "Select Name from Other_Accounts where ID=@A_ID"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@A_ID", SqlDbType.VarChar).Value = A_ID
                    adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim dt1 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt1)
                    con.Close()
                    ' If no Other_Accounts row matches, Rows(0) throws, and the outer Catch then
                    ' skips the fingerprint load that follows.
                    T_Account_Name.Text = dt1.Rows(0).ItemArray(0)
                End If


                ' Me.Invoke runs the assignment on the form's thread and blocks until it finishes,
                ' so sql already holds the ThumbImp query when the command is built on the next
                ' line.
                Me.Invoke(New FunctionCall(Sub()
                                               sql = "select ThumbImp from Users where id =@ID ;"
                                           End Sub))
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = ID
                con.Open()
                Dim dr As SqlClient.SqlDataReader
                dr = cmd.ExecuteReader
                If dr.HasRows Then
                    ' Every row with a non-NULL ThumbImp builds a DPFP.Template from the column
                    ' stream; if several rows match, the last one read wins.
                    While dr.Read
                        If Not dr.IsDBNull(0) Then
                            Template = New DPFP.Template(dr.GetStream(0))
                            If Not Template Is Nothing Then
                                Template = Template
                            End If
                        End If
                    End While
                End If
                con.Close()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Marking the key as handled keeps the apostrophe out of the profile box; all other keys reach
    ''' the control unchanged.
    ''' </summary>
    Private Sub Combo_Access_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Access_Right.KeyPress
        If Asc(e.KeyChar) = 39 Then ' CHECK IF QUOTE (')
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_User_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_User.KeyPress
        ' Same apostrophe filter, applied to the user name box.
        If Asc(e.KeyChar) = 39 Then ' CHECK IF QUOTE (')
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Password_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Password.KeyPress
        ' Same apostrophe filter, applied to the password box.
        If Asc(e.KeyChar) = 39 Then ' CHECK IF QUOTE (')
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Code_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Code.KeyPress
        ' Same apostrophe filter, applied to the code box.
        If Asc(e.KeyChar) = 39 Then ' CHECK IF QUOTE (')
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation with No as the default button, then soft-deletes the Users row for
    ''' U_ID and closes the form.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Dim message As Object = "Are you sure you want to Delete the Selected Entry ?"
        Dim style As Object = vbCritical + vbYesNo + vbDefaultButton2
        Dim title As Object = "Confirm Delete !"
        Dim response As Object = LocalizedMsgBox(message, style, title)

        If response = vbYes Then
            ' The row stays in Users with Delete_Flag '1'; the duplicate-name check in B_OK_Click
            ' counts only Delete_Flag '0' rows, so the name becomes free for a new user.
            sql = "Update Users set Delete_Flag='1',Delete_Date=@DelDate,Delete_User=@DelUser where id=@U_ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@U_ID", SqlDbType.VarChar).Value = U_ID
            ' Delete_Date is sent as the text form of Now in the current culture.
            cmd.Parameters.Add("@DelDate", SqlDbType.VarChar).Value = CStr(Now())
            cmd.Parameters.Add("@DelUser", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper()
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            LocalizedMsgBox("User Successfully Deleted")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Copies a chosen file into the user's attachment folder, stores a JPEG thumbnail of it in
    ''' User_Attachments and refreshes the grid; it needs a saved user (U_ID) and a description
    ''' first.
    ''' </summary>
    Private Sub B_Upload_Document_Click(sender As Object, e As EventArgs) Handles B_Upload_Document.Click
        If U_ID = "" Then
            LocalizedMsgBox("You Need to save the User / Employee first")
            Exit Sub
        End If
        If T_Description.Text = "" Then
            LocalizedMsgBox("Description is mandatory")
            Exit Sub
        End If
        OpenFileDialog1.Filter = "Files (*.*) |*.*"
        ' The dialog result is not read; only an empty FileName below stops the upload.
        OpenFileDialog1.ShowDialog()
        Directory_Attachment = OpenFileDialog1.FileName
        File_Attachment = OpenFileDialog1.SafeFileName
        If Directory_Attachment = "" Then
            LocalizedMsgBox("File Name is empty; Upload not successful")
            Exit Sub
        End If
        ' Overwrites the shared User_Directory field with this user's attachment folder, which
        ' later image saves also read. Example: base folder D:\Users\ and U_ID 42 give
        ' D:\Users\42\Attachments\.
        User_Directory = Frm_Main.User_Directory + U_ID + "\Attachments\"
        If Not System.IO.Directory.Exists(User_Directory) Then
            System.IO.Directory.CreateDirectory(User_Directory)
        End If
        '======check directory file name compare 
        If Directory_Attachment <> User_Directory + File_Attachment Then
            ' Copying a file onto itself would throw, so the copy is skipped when the chosen file
            ' already sits at the target path; otherwise an existing file of the same name is
            ' overwritten.
            System.IO.File.Copy(Directory_Attachment, User_Directory + File_Attachment, True)
        End If
        '====================================

        Dim mstream2 As System.IO.MemoryStream
        mstream2 = New System.IO.MemoryStream()
        ' Load_Image_Copy and the resize helpers only succeed for image files; for any other
        ' document the Catch stores a 100x100 white JPEG, so Image_DB still gets bytes.
        Try
            Dim img2 As Bitmap
            img2 = Load_Image_Copy(Directory_Attachment)
            Dim resizedImg2 As Image

            If Not Frm_Main.Compress_Images = "1" Then
                resizedImg2 = ResizeAndPadImage(img2, 1.0)
            Else
                resizedImg2 = ResizeAndPadImageWithCompression(img2, 1.0, 500) ' Compress to below 500KB
            End If
            resizedImg2.Save(mstream2, System.Drawing.Imaging.ImageFormat.Jpeg) ' Ensure the correct format is used
        Catch
            Dim img2 As New Bitmap(100, 100)
            Using g As Graphics = Graphics.FromImage(img2)
                g.Clear(Color.White)
            End Using
            img2.Save(mstream2, System.Drawing.Imaging.ImageFormat.Jpeg)
        End Try

        sql = "Insert into User_Attachments (Entry_Date,U_ID,Description,File_Name,File_Directory,Delete_Flag,Image_DB) 
                values(@Entry_Date,@U_ID,@Description,@File_Name,@File_Directory,@Delete_Flag,@Image_DB) 
                "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@U_ID", SqlDbType.VarChar).Value = U_ID
        cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = CStr(Now())
        cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = T_Description.Text
        cmd.Parameters.Add("@File_Name", SqlDbType.VarChar).Value = File_Attachment
        ' File_Directory records the copy inside the user's folder, not the original location.
        cmd.Parameters.Add("@File_Directory", SqlDbType.VarChar).Value = User_Directory + File_Attachment
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.VarChar).Value = "0"
        cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = mstream2.ToArray()
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        'reset text_boxes
        T_Description.Clear()
        File_Attachment = ""
        Directory_Attachment = ""
        Call Load_User_Attachments()
        ' After the refresh no row is selected, so the delete button is hidden until
        ' DG_Gallery_CellContentClick picks one.
        B_Delete_Document.Visible = False
    End Sub
    ''' <summary>
    ''' Public so other forms can refresh the grid; does nothing while U_ID is empty and swallows
    ''' any error, leaving the grid as it was.
    ''' </summary>
    Public Sub Load_User_Attachments()
        Try
            If U_ID = "" Then Exit Sub
            sql = "Select ID, Entry_Date, Description,File_Name,File_Directory,Image_DB from User_Attachments where U_ID=@U_ID and delete_flag='0' "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@U_ID", SqlDbType.VarChar).Value = U_ID
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Gallery.DataSource = dt

            ' The grid readers treat the bound columns as shifted by one: index 1 is ID, 3
            ' Description, 5 File_Directory and 6 Image_DB, so these two lines hide the ID and
            ' File_Directory columns.
            DG_Gallery.Columns(1).Visible = False
            DG_Gallery.Columns(5).Visible = False 'Directory

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes the attachment chosen in DG_Gallery after confirmation.
    ''' </summary>
    Private Sub B_Delete_Document_Click(sender As Object, e As EventArgs) Handles B_Delete_Document.Click
        If Attachment_ID = "" Then
            LocalizedMsgBox("Select Attachement to delete")
            Exit Sub
        End If
        If LocalizedMsgBox("Are you sure you want to delete the attached file?", MsgBoxStyle.Critical + vbYesNo + vbDefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
            ' Only the row is flagged; the copied file stays in the attachment folder.
            sql = "Update User_Attachments Set Delete_Flag=@Delete_Flag,Delete_Date=@Delete_Date,Delete_User=@Delete_User where ID=@ID
                                "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = Attachment_ID
            cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Delete_User", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.VarChar).Value = "1"
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            B_Delete_Document.Visible = False
            Call Load_User_Attachments()
        End If
    End Sub

    ''' <summary>
    ''' Opens the lookup form through its default instance with Receiver "Employee Account".
    ''' </summary>
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "Employee Account"
        Frm_LookUp.Show()
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    ''' <summary>
    ''' Links the selected warehouse to a saved user in User_Warehouses, refusing duplicates among
    ''' the live links.
    ''' </summary>
    Private Sub B_Add_Warehouse_Click(sender As Object, e As EventArgs) Handles B_Add_Warehouse.Click
        If U_ID = "" Then
            LocalizedMsgBox("You Need to save the User / Employee first")
            Exit Sub
        End If
        ' The synthetic 'All' entry is stored as W_ID "0"; any other choice takes the ID column of
        ' the selected DataRowView.
        If CB_Warehouse.Text = "All" Then
            W_ID = "0"
        Else
            W_ID = CB_Warehouse.SelectedItem("ID")
        End If


        If W_ID <> "" And U_ID <> "" Then
            'check if it exist
            sql = " Select count(*) from User_Warehouses where W_ID=@W_ID and U_ID=@U_ID and Delete_Flag='0'"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@W_ID", SqlDbType.VarChar).Value = W_ID
            cmd.Parameters.Add("@U_ID", SqlDbType.VarChar).Value = U_ID
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            ' Count of live links for this pair; any count above 0 stops the insert. Example:
            ' adding 'All' twice finds one row with W_ID '0' the second time and shows the
            ' warning.
            If dt1.Rows(0).ItemArray(0) > 0 Then
                LocalizedMsgBox("Warehouse Already added!")
                Exit Sub
            End If

            'insert
            sql = " Insert into User_Warehouses (Entry_Date,W_ID,U_ID,Delete_Flag) 
                Values (@Entry_Date,@W_ID,@U_ID,'0' )

                "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = CStr(Now())
            cmd.Parameters.Add("@W_ID", SqlDbType.VarChar).Value = W_ID
            cmd.Parameters.Add("@U_ID", SqlDbType.VarChar).Value = U_ID
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Load_User_Warehouses()
        End If

    End Sub
    ''' <summary>
    ''' Fills DG_Warehouse with the user's live warehouse links; returns without querying while U_ID
    ''' is empty.
    ''' </summary>
    Public Sub Load_User_Warehouses()

        If U_ID = "" Then Exit Sub

        ' The first branch names links through Setup_Warehouses; the second lists links with W_ID
        ' '0' (the 'All' choice) under the label 'ALL'.
        sql = "Select UW.ID,W.Warehouse 
        from User_Warehouses UW, Setup_Warehouses W 
        where UW.W_ID=W.ID and UW.Delete_Flag='0' and uw.U_Id=@U_ID 
          Union all
            Select ID,'ALL'  from User_Warehouses  
        where Delete_Flag='0' and U_Id=@U_ID and W_ID='0' order by id asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@U_ID", SqlDbType.VarChar).Value = U_ID
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Warehouse.DataSource = dt

        ' With the same one-column shift as DG_Gallery, index 1 is the UW.ID column, hidden here
        ' and read back by DG_Warehouse_CellContentClick as the row key.
        DG_Warehouse.Columns(1).Visible = False

    End Sub

    ''' <summary>
    ''' Any content click on the grid offers to soft-delete the selected link row.
    ''' </summary>
    Private Sub DG_Warehouse_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Warehouse.CellContentClick
        Try
            If U_ID = "" Then
                LocalizedMsgBox("Issue with the Delete")
                Exit Sub
            End If
            ' SelectedRows(0) throws when no row is selected; the outer Catch then ends the
            ' handler without a message.
            If DG_Warehouse(1, DG_Warehouse.SelectedRows(0).Index).Value.ToString = "" Then
                LocalizedMsgBox("Select the row to delete to delete")
                Exit Sub
            End If
            If LocalizedMsgBox("Are you sure you want to delete the selected entry?", MsgBoxStyle.Critical + vbYesNo + vbDefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
                sql = "Update User_Warehouses Set Delete_Flag=@Delete_Flag,Delete_Date=@Delete_Date,Delete_User=@Delete_User where ID=@ID
                                "
                cmd = New SqlClient.SqlCommand(sql, con)
                ' The hidden UW.ID cell identifies the User_Warehouses row to flag.
                cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = DG_Warehouse(1, DG_Warehouse.SelectedRows(0).Index).Value.ToString
                cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Delete_User", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Delete_Flag", SqlDbType.VarChar).Value = "1"
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                B_Delete_Document.Visible = False
                Call Load_User_Warehouses()
            End If
        Catch
        End Try
    End Sub

    Private Sub CB_Warehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Loads the selected attachment's ID, description, file path and stored thumbnail into the
    ''' form so it can be deleted or opened.
    ''' </summary>
    Private Sub DG_Gallery_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Gallery.CellContentClick
        Try
            Attachment_ID = DG_Gallery(1, DG_Gallery.SelectedRows(0).Index).Value.ToString
            T_Description.Text = DG_Gallery(3, DG_Gallery.SelectedRows(0).Index).Value.ToString
            Directory_Attachment = DG_Gallery(5, DG_Gallery.SelectedRows(0).Index).Value.ToString
            Try
                ' Image_DB bytes become the preview; a NULL value fails the cast and clears the
                ' preview instead.
                Dim mstream As New System.IO.MemoryStream(CType(DG_Gallery(6, DG_Gallery.SelectedRows(0).Index).Value, [Byte]()))
                PictureBox1.BackgroundImage = Image.FromStream(mstream)
                mstream.Dispose()
            Catch
                PictureBox1.BackgroundImage = Nothing
            End Try
        Catch
        End Try
        ' If reading the row failed before Attachment_ID was set, its previous value decides the
        ' button's visibility.
        If Attachment_ID <> "" Then
            B_Delete_Document.Visible = True
        Else
            B_Delete_Document.Visible = False
        End If

    End Sub

    Private Sub CB_Access_Right_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Access_Right.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Validates the form, rejects a name already used by a live user, inserts the row, records the
    ''' new identity in U_ID and, for local image storage, saves the picture file and its path.
    ''' </summary>
    Private Sub B_OK_Click(sender As Object, e As EventArgs) Handles B_Save.Click

        ' Checks run in order and stop at the first failure; an account is required only when
        ' Generate Salary is checked.
        If T_User.Text = "" Or T_Password.Text = "" Then
            LocalizedMsgBox(" User Name and Password are mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf CB_Access_Right.Text = "" Then
            LocalizedMsgBox("Access Right is mandatory")
            Exit Sub
        ElseIf CB_Generate_Salary.Checked = True And A_ID = "" Then
            LocalizedMsgBox("Account Selection is Mandatory")
            Exit Sub
        Else
            sql = " select count(User_Name) from users where User_Name=@UserName and delete_Flag='0' "
            cmd = New SqlClient.SqlCommand(sql, con)
            ' Names are compared and stored upper-cased, so 'abc' and 'ABC' count as the same
            ' user.
            cmd.Parameters.Add("@UserName", SqlDbType.NVarChar).Value = T_User.Text.ToString.ToUpper
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG1.DataSource = dt
            Dim existingGood As Integer
            ' The count is read back through DG1's first cell after binding the table to that
            ' grid.
            existingGood = DG1(0, 0).Value
            ' A count of 1 shows the 'exists' label and 0 proceeds to insert; a count above 1
            ' matches neither branch, so nothing is saved and no message appears.
            If existingGood = 1 Then
                L_User_Exist.Visible = True
            ElseIf existingGood = 0 Then
                ' The textbox itself now holds the encryptString result, which @UserPwd reads
                ' below.
                T_Password.Text = Security1.encryptString(T_Password.Text)
                If Not Template Is Nothing Then
                    ' The two INSERT texts differ only in ThumbImp; SQL Server rejects a statement
                    ' that names a parameter the command does not supply, so this choice and the
                    ' @ThumbImp parameter below must stay tied to the same Template test.
                    sql = "insert into Users (Layout_Template_ID,Profile,Image_DB,User_Name,Password,Code,ThumbImp,Mobile,Rate_Hour,Annual_Leave,
                Warehouse,Emergency_Contact, Active_Date,Delete_Flag
                ,First_Name,Last_Name,DOB,SSN,Job_Title,Phone_Number,Email,Basic_Salary,Hour_Month,Overtime_Flag,Overtime_Rate_Hour,Remarks,Generate_Salary_Flag,A_ID
                ) values (@Layout_Template_ID,@Profile,@Image_DB,@UserName, @UserPwd, @Code, @ThumbImp,@Mobile,@Rate_Hour,@Annual_Leave,
                @Warehouse,@Emergency_Contact, @Active_Date,@Delete_Flag
                 ,@First_Name,@Last_Name,@DOB,@SSN,@Job_Title,@Phone_Number,@Email,@Basic_Salary,@Hour_Month,@Overtime_Flag,@Overtime_Rate_Hour,@Remarks,@Generate_Salary_Flag,@A_ID
                ) ; SELECT SCOPE_IDENTITY() "

                Else
                    sql = "insert into Users (Layout_Template_ID,Profile,Image_DB,User_Name,Password,Code,Mobile,Rate_Hour,Annual_Leave,Emergency_Contact, Active_Date,Delete_Flag
                ,Warehouse,First_Name,Last_Name,DOB,SSN,Job_Title,Phone_Number,Email,Basic_Salary,Hour_Month,Overtime_Flag,Overtime_Rate_Hour,Remarks,Generate_Salary_Flag,A_ID
                ) values (@Layout_Template_ID,@Profile,@Image_DB,@UserName, @UserPwd, @Code,@Mobile,@Rate_Hour,@Annual_Leave,@Emergency_Contact, @Active_Date,@Delete_Flag
               ,@Warehouse,@First_Name,@Last_Name,@DOB,@SSN,@Job_Title,@Phone_Number,@Email,@Basic_Salary,@Hour_Month,@Overtime_Flag,@Overtime_Rate_Hour,@Remarks,@Generate_Salary_Flag,@A_ID
                ); SELECT SCOPE_IDENTITY()"
                End If

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@UserName", SqlDbType.NVarChar).Value = T_User.Text.ToUpper
                cmd.Parameters.Add("@UserPwd", SqlDbType.VarChar).Value = T_Password.Text.ToString
                cmd.Parameters.Add("@Code", SqlDbType.VarChar).Value = T_Code.Text

                Dim mstream As System.IO.MemoryStream
                If Not Template Is Nothing Then
                    mstream = New System.IO.MemoryStream()
                    Template.Serialize(mstream)
                    cmd.Parameters.Add("@ThumbImp", SqlDbType.VarBinary).Value = mstream.ToArray()
                End If
                cmd.Parameters.Add("@Mobile", SqlDbType.VarChar).Value = T_Phone_Number.Text
                cmd.Parameters.Add("@Rate_Hour", SqlDbType.VarChar).Value = T_Rate_Hour.Text
                cmd.Parameters.Add("@Annual_Leave", SqlDbType.VarChar).Value = T_Annual_Leaves.Text
                cmd.Parameters.Add("@Emergency_Contact", SqlDbType.VarChar).Value = T_Emergency_Contact.Text
                ' Active_Date is typed DateTime but given the picker's text, leaving the
                ' conversion to the parameter; DOB below is sent as plain text.
                cmd.Parameters.Add("@Active_Date", SqlDbType.DateTime).Value = DTP_Active_Date.Text
                cmd.Parameters.Add("@Delete_Flag", SqlDbType.VarChar).Value = "0"
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                cmd.Parameters.Add("@First_Name", SqlDbType.VarChar).Value = T_First_Name.Text
                cmd.Parameters.Add("@Last_Name", SqlDbType.VarChar).Value = T_Last_Name.Text
                cmd.Parameters.Add("@DOB", SqlDbType.VarChar).Value = DTP_DOB.Text
                cmd.Parameters.Add("@SSN", SqlDbType.VarChar).Value = T_SSN.Text
                cmd.Parameters.Add("@Job_Title", SqlDbType.VarChar).Value = T_Job_Title.Text
                cmd.Parameters.Add("@Phone_Number", SqlDbType.VarChar).Value = T_Phone_Number.Text
                cmd.Parameters.Add("@Email", SqlDbType.VarChar).Value = T_Email.Text
                cmd.Parameters.Add("@Basic_Salary", SqlDbType.VarChar).Value = T_Basic_Salary.Text
                cmd.Parameters.Add("@Hour_Month", SqlDbType.VarChar).Value = T_Hours_Month.Text
                cmd.Parameters.Add("@Profile", SqlDbType.VarChar).Value = CB_Access_Right.Text
                cmd.Parameters.Add("@Layout_Template_ID", SqlDbType.VarChar).Value = Frm_Main.Layout_Template_ID
                ' No linked account is stored as "0".
                If A_ID = "" Then
                    A_ID = "0"
                End If
                cmd.Parameters.Add("@A_ID", SqlDbType.VarChar).Value = A_ID

                If CB_Overtime.Checked = False Then
                    cmd.Parameters.Add("@Overtime_Flag", SqlDbType.VarChar).Value = "0"
                Else
                    cmd.Parameters.Add("@Overtime_Flag", SqlDbType.VarChar).Value = "1"
                End If
                If CB_Generate_Salary.Checked = False Then
                    cmd.Parameters.Add("@Generate_Salary_Flag", SqlDbType.VarChar).Value = "0"
                Else
                    cmd.Parameters.Add("@Generate_Salary_Flag", SqlDbType.VarChar).Value = "1"
                End If
                cmd.Parameters.Add("@Overtime_Rate_Hour", SqlDbType.VarChar).Value = T_Overtime_Rate_Hour.Text
                cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = T_Remarks.Text


                Dim mstream2 As System.IO.MemoryStream
                mstream2 = New System.IO.MemoryStream()

                Try
                    ' Re-encodes whatever the preview shows; with no preview image, New
                    ' Bitmap(Nothing) throws and a 100x100 white JPEG is stored instead.
                    Dim img2 As New Bitmap(PB_Gallery1.BackgroundImage)
                    Dim resizedImg2 As Image

                    If Not Frm_Main.Compress_Images = "1" Then
                        resizedImg2 = ResizeAndPadImage(img2, 1.0)
                    Else
                        resizedImg2 = ResizeAndPadImageWithCompression(img2, 1.0, 500) ' Compress to below 500KB
                    End If
                    resizedImg2.Save(mstream2, System.Drawing.Imaging.ImageFormat.Jpeg) ' Ensure the correct format is used
                Catch
                    Dim img2 As New Bitmap(100, 100)
                    Using g As Graphics = Graphics.FromImage(img2)
                        g.Clear(Color.White)
                    End Using
                    img2.Save(mstream2, System.Drawing.Imaging.ImageFormat.Jpeg)
                End Try

                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = mstream2.ToArray()
                con.Open()
                ' SELECT SCOPE_IDENTITY() returns the identity of the inserted row, converted to
                ' text in U_ID for the file and path steps below.
                U_ID = cmd.ExecuteScalar()
                con.Close()
                ' Only "Local" storage keeps a file copy and path; with other storage the Image_DB
                ' bytes above are all that is stored.
                If Frm_Main.Images_Location = "Local" Then
                    If File_Name <> "" Then
                        ' User_Directory is reset to the base folder first because
                        ' Create_Image_User appends U_ID to it. Example: base D:\Users\, U_ID 42
                        ' and File_Name me.jpg store D:\Users\42\me.jpg.
                        User_Directory = Frm_Main.User_Directory

                        Call Create_Image_User()
                    Else
                        ' Without an uploaded picture the row points at the shared placeholder
                        ' image.
                        File_Name = "Empty.jpg"
                        User_Directory = "C:\Backoffice\Gallery\"
                    End If
                    sql = "Update Users set Image_File_Name=@Image_File_Name,Image_File_Directory=@Image_File_Directory where id=@U_ID "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@U_ID", SqlDbType.VarChar).Value = U_ID
                    cmd.Parameters.Add("@Image_File_Name", SqlDbType.VarChar).Value = File_Name
                    cmd.Parameters.Add("@Image_File_Directory", SqlDbType.VarChar).Value = User_Directory + File_Name
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
                LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
                Me.Close()

            End If
        End If

    End Sub
    ''' <summary>
    ''' Appends U_ID and a backslash to User_Directory in place, creates that folder if needed and
    ''' hands the source path in Directory to Cls_Image_Compress_Save; calling it twice without
    ''' resetting User_Directory would nest the U_ID folder twice.
    ''' </summary>
    Public Sub Create_Image_User()
        User_Directory = User_Directory + U_ID + "\"

        If Not System.IO.Directory.Exists(User_Directory) Then
            System.IO.Directory.CreateDirectory(User_Directory)
        End If
        ' Skips the save when the source already is the target file.
        If Directory <> User_Directory + File_Name Then

            Cls_Image_Compress_Save.Image_Compress_Save(Directory, User_Directory, File_Name)

        End If
    End Sub

    ''' <summary>
    ''' Runs the enrollment dialog modally and takes its template; the check below shows the
    ''' fingerprint panel on success.
    ''' </summary>
    Private Sub B_ThumpImp_Click(sender As Object, e As EventArgs) Handles BP_ThumpImp.Click
        Dim capture_Finger As New Frm_Finger_Enrollment
        capture_Finger.ShowDialog()
        Try
            ' If reading the template throws, Template keeps its earlier value; when that is
            ' Nothing the warning appears twice, once here and once below.
            Template = capture_Finger.Enroller.Template
        Catch
            MessageBox.Show("Thumb Impression Enrolled Faild." + vbLf + "Try Again Later.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        If Not Template Is Nothing Then
            P_Finger_Print.Visible = True
        Else
            MessageBox.Show("Thumb Impression Enrolled Faild." + vbLf + "Try Again Later.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Validates like Save, then rewrites every editable column of the Users row for ID, opens the
    ''' face-detection form for U_ID and closes.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        If T_User.Text = "" Or T_Password.Text = "" Then
            LocalizedMsgBox(" User Name and Password are mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf CB_Access_Right.Text = "" Then
            LocalizedMsgBox("Access Right is mandatory")
            Exit Sub
        ElseIf CB_Generate_Salary.Checked = True And A_ID = "" Then
            LocalizedMsgBox("Account Selection is Mandatory")
            Exit Sub
        Else
            T_Password.Text = Security1.encryptString(T_Password.Text)
            ' Closes a connection that an earlier swallowed error may have left open, since Open
            ' below would otherwise throw.
            Try : con.Close() : Catch : End Try

            ' A real picture name (not the placeholder) is saved through Create_Image_User, which
            ' builds its folder from User_Directory; otherwise the row is pointed at the
            ' placeholder image.
            If File_Name <> "" And File_Name <> "Empty.jpg" Then
                Image_Directory = Frm_Main.Stock_Directory
                Call Create_Image_User()
            Else
                File_Name = "Empty.jpg"
                Image_Directory = "C:\Backoffice\Gallery\"
                User_Directory = "C:\Backoffice\Gallery\"
            End If
            ' Same pairing as in B_OK_Click: ThumbImp is set only when a Template is held, so
            ' without one the stored fingerprint is left untouched.
            If Not Template Is Nothing Then
                sql = "Update Users set image_DB=@Image_DB,Password=@UserPwd,Profile=@Profile,Code= @Code,ThumbImp=@ThumbImp, Mobile=@Mobile,Rate_Hour=@Rate_Hour,Annual_Leave=@Annual_Leave,Emergency_Contact=@Emergency_Contact, Active_Date=@Active_Date,Image_File_Name=@Image_File_Name,Image_File_Directory=@Image_File_Directory  
                 ,Warehouse=@Warehouse,First_Name=@First_Name,Last_Name=@Last_Name,DOB=@DOB,
                SSN=@SSN,Job_Title=@Job_Title,Phone_Number=@Phone_Number,Email=@Email,Basic_Salary=@Basic_Salary,Hour_Month=@Hour_Month,
                Generate_Salary_Flag=@Generate_Salary_Flag,A_ID=@A_ID,Overtime_Flag=@Overtime_Flag,Overtime_Rate_Hour=@Overtime_Rate_Hour,Remarks=@Remarks
                Where id =@ID "
            Else
                sql = "Update Users set Image_DB=@Image_DB,Password=@UserPwd,Profile=@Profile,Code= @Code, Mobile=@Mobile,Rate_Hour=@Rate_Hour,Annual_Leave=@Annual_Leave,Emergency_Contact=@Emergency_Contact, Active_Date=@Active_Date,Image_File_Name=@Image_File_Name,Image_File_Directory=@Image_File_Directory  
                   ,Warehouse=@Warehouse,First_Name=@First_Name,Last_Name=@Last_Name,DOB=@DOB,
                SSN=@SSN,Job_Title=@Job_Title,Phone_Number=@Phone_Number,Email=@Email,Basic_Salary=@Basic_Salary,Hour_Month=@Hour_Month,
                Generate_Salary_Flag=@Generate_Salary_Flag,A_ID=@A_ID,Overtime_Flag=@Overtime_Flag,Overtime_Rate_Hour=@Overtime_Rate_Hour,Remarks=@Remarks
                Where id =@ID "
            End If

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@UserPwd", SqlDbType.VarChar).Value = T_Password.Text.ToString
            cmd.Parameters.Add("@Profile", SqlDbType.NVarChar).Value = CB_Access_Right.Text
            cmd.Parameters.Add("@Code", SqlDbType.VarChar).Value = T_Code.Text

            Dim mstream As System.IO.MemoryStream
            If Not Template Is Nothing Then
                mstream = New System.IO.MemoryStream()
                Template.Serialize(mstream)
                cmd.Parameters.Add("@ThumbImp", SqlDbType.VarBinary).Value = mstream.ToArray()
            End If
            cmd.Parameters.Add("@Mobile", SqlDbType.VarChar).Value = T_Phone_Number.Text
            cmd.Parameters.Add("@Rate_Hour", SqlDbType.VarChar).Value = T_Rate_Hour.Text
            cmd.Parameters.Add("@Annual_Leave", SqlDbType.VarChar).Value = T_Annual_Leaves.Text
            cmd.Parameters.Add("@Emergency_Contact", SqlDbType.VarChar).Value = T_Emergency_Contact.Text
            cmd.Parameters.Add("@Active_Date", SqlDbType.DateTime).Value = DTP_Active_Date.Text
            cmd.Parameters.Add("@Image_File_Name", SqlDbType.VarChar).Value = File_Name
            cmd.Parameters.Add("@Image_File_Directory", SqlDbType.VarChar).Value = User_Directory + File_Name

            ' The row is located by ID, while face detection below receives U_ID.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = ID

            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@First_Name", SqlDbType.VarChar).Value = T_First_Name.Text
            cmd.Parameters.Add("@Last_Name", SqlDbType.VarChar).Value = T_Last_Name.Text
            cmd.Parameters.Add("@DOB", SqlDbType.VarChar).Value = DTP_DOB.Text
            cmd.Parameters.Add("@SSN", SqlDbType.VarChar).Value = T_SSN.Text
            cmd.Parameters.Add("@Job_Title", SqlDbType.VarChar).Value = T_Job_Title.Text
            cmd.Parameters.Add("@Phone_Number", SqlDbType.VarChar).Value = T_Phone_Number.Text
            cmd.Parameters.Add("@Email", SqlDbType.VarChar).Value = T_Email.Text
            cmd.Parameters.Add("@Basic_Salary", SqlDbType.VarChar).Value = T_Basic_Salary.Text
            cmd.Parameters.Add("@Hour_Month", SqlDbType.VarChar).Value = T_Hours_Month.Text
            If CB_Overtime.Checked = False Then
                cmd.Parameters.Add("@Overtime_Flag", SqlDbType.VarChar).Value = "0"
            Else
                cmd.Parameters.Add("@Overtime_Flag", SqlDbType.VarChar).Value = "1"
            End If
            cmd.Parameters.Add("@Overtime_Rate_Hour", SqlDbType.VarChar).Value = T_Overtime_Rate_Hour.Text
            cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = T_Remarks.Text

            Dim mstream2 As System.IO.MemoryStream
            mstream2 = New System.IO.MemoryStream()

            Try
                Dim img2 As New Bitmap(PB_Gallery1.BackgroundImage)
                Dim resizedImg2 As Image

                If Not Frm_Main.Compress_Images = "1" Then
                    resizedImg2 = ResizeAndPadImage(img2, 1.0)
                Else
                    resizedImg2 = ResizeAndPadImageWithCompression(img2, 1.0, 500) ' Compress to below 500KB
                End If
                resizedImg2.Save(mstream2, System.Drawing.Imaging.ImageFormat.Jpeg) ' Ensure the correct format is used
            Catch

                Dim img2 As New Bitmap(100, 100)
                Using g As Graphics = Graphics.FromImage(img2)
                    g.Clear(Color.White)
                End Using
                img2.Save(mstream2, System.Drawing.Imaging.ImageFormat.Jpeg)
            End Try

            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = mstream2.ToArray()

            ' Unchecking Generate Salary clears the account link to "0"; checking it stores A_ID,
            ' which validation already required to be non-empty.
            If CB_Generate_Salary.Checked = True Then
                cmd.Parameters.Add("@Generate_Salary_Flag", SqlDbType.VarChar).Value = "1"
                cmd.Parameters.Add("@A_ID", SqlDbType.VarChar).Value = A_ID
            Else
                cmd.Parameters.Add("@A_ID", SqlDbType.VarChar).Value = "0"
                cmd.Parameters.Add("@Generate_Salary_Flag", SqlDbType.VarChar).Value = "0"
            End If

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' Frm_FaceDetection is used through its default instance, given the reference type and
            ' U_ID before being shown.
            Frm_FaceDetection.Reference = "Users"
            Frm_FaceDetection.R_ID = U_ID
            Frm_FaceDetection.Show()


            LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
            Me.Close()


        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the file path last taken from DG_Gallery with the shell's default program; nothing
    ''' happens for an unsaved user, and a missing file is ignored by the empty Catch.
    ''' </summary>
    Private Sub DG_Gallery_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Gallery.CellContentDoubleClick
        Try
            If U_ID <> "" Then
                System.Diagnostics.Process.Start(Directory_Attachment)
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Parameterless delegate used to pass a lambda to Me.Invoke in Load_User_Details.
    ''' </summary>
    Delegate Sub FunctionCall()

    ''' <summary>
    ''' Public entry point that opens the face-detection form for the current U_ID, as
    ''' B_Update_Click does.
    ''' </summary>
    Public Sub Save_Image_Data()
        Frm_FaceDetection.Reference = "Users"
        Frm_FaceDetection.R_ID = U_ID
        Frm_FaceDetection.Show()


    End Sub
End Class
