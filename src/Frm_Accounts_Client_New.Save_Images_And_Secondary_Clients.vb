' Saves a new client from this form and runs the follow-on actions that need a client record.
' Saving validates the fields and warns on a duplicate mobile or blocks a duplicate card code. It
' then inserts the Clients row, with the fingerprint template when one was enrolled, and reads the
' new ID back. Last, it copies any picked image into a per-client folder and records the image
' path. The handlers share form-level state: sql, cmd, adp and con are reused by each query,
' Directory and File_Name come from the image upload, and Template comes from enrollment. The
' statement, order, online access and secondary-client actions all require T_ID to be filled
' first.
Imports System.Data.SqlClient
Imports System.IO
Imports QRCoder

Partial Public Class Frm_Accounts_Client_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks run in order (name, warehouse, mobile, then discount when fidelity is ticked), and
    ''' each failure shows a message and exits before any database work.
    ''' </summary>
    Private Sub B_Save_Click_1(sender As Object, e As EventArgs) Handles B_Save1.Click

        If T_Name.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Name is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If


        If CB_Warehouse.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Warehouse is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Mobile.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Mobile is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If CB_Fidelity.Checked = True Then
            If T_Discount.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Fidelity Discount is Mandatory", MsgBoxStyle.Information, "")
                Exit Sub

            End If

        End If
        ' A blank discount becomes "0" so the Fidelity_Discount parameter always gets a numeric
        ' string; a fidelity client with a blank discount has already been stopped above.
        If T_Discount.Text = "" Then
            T_Discount.Text = "0"
        End If

        ' When the main form's Mobile_Mandatory setting is "1", the mobile must be at least 8
        ' characters long; for example, a 7-character entry such as "1234567" is rejected.
        If Frm_Main.Mobile_Mandatory = "1" Then
            If Len(T_Mobile.Text) < 8 Then
                Cls_Other_Functions.LocalizedMsgBox("Mobile Number is mandatory")
                Exit Sub

            End If
        End If

        ' Counts non-deleted clients that share this mobile. Rows whose mobile is "0" are
        ' excluded, so many clients can share the "0" placeholder without a warning.
        sql = " select count(Name) from Clients where   mobile =@Mobile and delete_Flag='0'and mobile <>'0'  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile.Text
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        Dim Mobile_Count As Integer
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        ' The count is read back through the first cell of DG after binding, which replaces
        ' whatever DG was showing.
        DG.DataSource = (dt)

        Mobile_Count = DG.Item(0, 0).Value
        ' A duplicate mobile only warns. Yes continues the save, and No, which is the default
        ' button, aborts it.
        If Mobile_Count >= 1 Then
            If Cls_Other_Functions.LocalizedMsgBox("Mobile Number already exist on a different Client, Are you sure you want to proceed ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !") = vbYes Then
            Else
                Exit Sub
            End If


        End If
        ' An empty code is excluded, so clients saved without a card code never count as a
        ' collision.
        sql = " select count(id) from Clients where ( code=@Code and code <>'') and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Code", SqlDbType.NVarChar).Value = T_Code.Text
        adp = New SqlDataAdapter(cmd)
        Dim dt123 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt123)
        con.Close()
        DG.DataSource = (dt123)
        Dim Card_Count As Integer
        Card_Count = DG.Item(0, 0).Value
        ' The save is blocked when exactly one other non-deleted client already has this code.
        If Card_Count = 1 Then
            Cls_Other_Functions.LocalizedMsgBox("Magnetic Card Already used for a different client", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If T_Discount.Text = "" Then
            T_Discount.Text = "0"
        End If
        ' Each check box is turned into a "1" or "0" string in a form-level field, and that field
        ' is later passed as the NVarChar parameter.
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

        ' Blank labor and loss defaults are stored as "0" rather than as empty text.
        If T_Default_Labor_Per_Gram.Text = "" Then
            T_Default_Labor_Per_Gram.Text = "0"
        End If
        If T_Default_Loss_Percentage.Text = "" Then
            T_Default_Loss_Percentage.Text = "0"
        End If


        ' The two inserts differ only in the Thumbimp column. Template is set only by a successful
        ' fingerprint enrollment, so clients without one get no Thumbimp value.
        If Template Is Nothing = False Then


            ' SCOPE_IDENTITY in the same batch returns the identity of the row just inserted, and
            ' ExecuteScalar below reads it into Client_ID.
            sql = "insert into Clients (Wholesaler, Town, State, PostCode,Instagram,Skip_Bill,Country,Last_Transaction_Date,Warehouse,Cloud_C_ID,Thumbimp, Ring_Size,BDAY_FLAG,Block_Client,Name,account_balance,Account_balance_Gold, mobile,MOF,email,address,Active_Date,remarks,delete_flag,DOB, Fidelity_Discount,Code,Groups,Reference,Account_Balance_Silver,Default_Loss_Percentage,Default_Labor_Per_Gram)  values (@Wholesaler,@Town, @State, @PostCode,@Instagram,@Skip_Bill,@Country,@Last_Transaction_Date,@Warehouse,@Cloud_C_ID,@Thumbimp, @Ring_Size,@BDAY_FLAG,@Block_Client,@Name,@account_balance,@Account_balance_Gold, @mobile,@MOF,@email,@address,@Active_Date,@remarks,@delete_flag,@DOB, @Fidelity_Discount,@Code,@Groups,@Reference,@Account_Balance_Silver,@Default_Loss_Percentage,@Default_Labor_Per_Gram) ; SELECT SCOPE_IDENTITY()"
        Else
            sql = "insert into Clients ( Wholesaler,Town, State, PostCode,Instagram,Skip_Bill,Country,Last_Transaction_Date,Warehouse,Cloud_C_ID,Ring_Size,BDAY_FLAG,Block_Client,Name,account_balance,Account_balance_Gold, mobile,MOF,email,address,Active_Date,remarks,delete_flag,DOB, Fidelity_Discount,Code,Groups,Reference,Account_Balance_Silver,Default_Loss_Percentage,Default_Labor_Per_Gram)  values (@Wholesaler,@Town, @State, @PostCode,@Instagram,@Skip_Bill,@Country,@Last_Transaction_Date,@Warehouse, @Cloud_C_ID,@Ring_Size,@BDAY_FLAG,@Block_Client,@Name,@account_balance,@Account_balance_Gold, @mobile,@MOF,@email,@address,@Active_Date,@remarks,@delete_flag,@DOB, @Fidelity_Discount,@Code,@Groups,@Reference,@Account_Balance_Silver,@Default_Loss_Percentage,@Default_Labor_Per_Gram) ; SELECT SCOPE_IDENTITY()"

        End If
        cmd = New SqlCommand(sql, con)
        If Template Is Nothing = False Then
            Dim ms As New MemoryStream
            ' The enrolled template is serialized into memory, and its bytes are stored as
            ' VarBinary.
            Template.Serialize(ms)
            cmd.Parameters.Add("@ThumbImp", SqlDbType.VarBinary).Value = ms.ToArray()
        End If

        cmd.Parameters.Add("@Skip_Bill", SqlDbType.NVarChar).Value = Skip_Bill
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        ' A new client starts with Cloud_C_ID "0", all three balances at "0" and delete_flag "0".
        cmd.Parameters.Add("@Cloud_C_ID", SqlDbType.NVarChar).Value = "0"



        cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name.Text
        cmd.Parameters.Add("@Ring_Size", SqlDbType.NVarChar).Value = T_Ring_Size.Text
        cmd.Parameters.Add("@BDAY_FLAG", SqlDbType.NVarChar).Value = BDAY_FLAG
        cmd.Parameters.Add("@Block_Client", SqlDbType.NVarChar).Value = Block_Client
        cmd.Parameters.Add("@Wholesaler", SqlDbType.NVarChar).Value = Wholesaler


        cmd.Parameters.Add("@account_balance", SqlDbType.NVarChar).Value = "0"
        cmd.Parameters.Add("@Account_balance_Gold", SqlDbType.NVarChar).Value = "0"
        cmd.Parameters.Add("@mobile", SqlDbType.NVarChar).Value = T_Mobile.Text
        cmd.Parameters.Add("@MOF", SqlDbType.NVarChar).Value = T_MOF.Text
        cmd.Parameters.Add("@email", SqlDbType.NVarChar).Value = T_EMAIL.Text
        cmd.Parameters.Add("@address", SqlDbType.NVarChar).Value = T_Address.Text
        ' Active_Date and Last_Transaction_Date both take the picker's displayed text, so the
        ' stored format follows the picker's format.
        cmd.Parameters.Add("@Active_Date", SqlDbType.NVarChar).Value = DTP_Active_Date.Text
        cmd.Parameters.Add("@Last_Transaction_Date", SqlDbType.NVarChar).Value = DTP_Active_Date.Text
        cmd.Parameters.Add("@remarks", SqlDbType.NVarChar).Value = T_Remarks.Text
        cmd.Parameters.Add("@delete_flag", SqlDbType.NVarChar).Value = "0"
        cmd.Parameters.Add("@DOB", SqlDbType.NVarChar).Value = DTP_DOB.Text
        cmd.Parameters.Add("@Fidelity_Discount", SqlDbType.NVarChar).Value = T_Discount.Text
        cmd.Parameters.Add("@Code", SqlDbType.NVarChar).Value = T_Code.Text
        cmd.Parameters.Add("@Groups", SqlDbType.NVarChar).Value = CB_Group.Text
        cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = T_Reference.Text
        cmd.Parameters.Add("@Country", SqlDbType.NVarChar).Value = CB_Country.Text
        cmd.Parameters.Add("@Instagram", SqlDbType.NVarChar).Value = T_Instagram.Text
        cmd.Parameters.Add("@Town", SqlDbType.NVarChar).Value = T_TOWN.Text
        cmd.Parameters.Add("@State", SqlDbType.NVarChar).Value = T_STATE.Text
        cmd.Parameters.Add("@PostCode", SqlDbType.NVarChar).Value = T_POSTCODE.Text
        cmd.Parameters.Add("@Account_Balance_Silver", SqlDbType.NVarChar).Value = "0"
        cmd.Parameters.Add("@Default_Loss_Percentage", SqlDbType.NVarChar).Value = T_Default_Loss_Percentage.Text
        cmd.Parameters.Add("@Default_Labor_Per_Gram", SqlDbType.NVarChar).Value = T_Default_Labor_Per_Gram.Text
        Try
            con.Open()
            ' Client_ID is needed by the image folder, the update below and the Receiver hand-off.
            Client_ID = cmd.ExecuteScalar
        Finally
            con.Close()
        End Try
        ' File_Name is non-empty only after an image was picked in the upload handler. In that
        ' case the image is copied under the main form's client image directory. Otherwise a
        ' placeholder name and the default gallery folder are recorded, and nothing is copied.
        If File_Name <> "" Then
            C_Directory = Frm_Main.Client_Image_Directory
            Create_Client_Image()
        Else
            File_Name = "Empty.jpg"
            C_Directory = "C:\Backoffice\Gallery\"
        End If


        ' This runs as a second statement because the per-client folder depends on the new ID. For
        ' example, a base folder "D:\Img\", ID 42 and "a.jpg" store "D:\Img\42\a.jpg" as the
        ' directory value.
        sql = "Update Clients Set Image_File_Name=@Image_File_Name, Image_File_Directory=@Image_File_Directory
                        where id=@C_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Image_File_Name", SqlDbType.NVarChar).Value = File_Name
        cmd.Parameters.Add("@Image_File_Directory", SqlDbType.NVarChar).Value = C_Directory & File_Name
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = Client_ID
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Client successfully Saved", MsgBoxStyle.Information, "")
        ' Receiver records which screen opened this form. "New" refreshes the lookup by mobile, or
        ' by name when the mobile is "0". "Return Diff Client" hands the name and ID back to the
        ' return form.
        If Receiver = "New" Then
            If T_Mobile.Text = "0" Then
                Frm_LookUp.T_LookUp.Text = T_Name.Text
            Else
                Frm_LookUp.T_LookUp.Text = T_Mobile.Text

            End If
            Frm_LookUp.B_Search_Click(Nothing, Nothing)
        ElseIf Receiver = "Return Diff Client" Then
            Frm_Operations_Return.T_Client_Name.Text = T_Name.Text
            Frm_Operations_Return.Client_ID = Client_ID
        End If
        Me.Close()

    End Sub
    ''' <summary>
    ''' Appends the client ID as a subfolder of C_Directory. This changes the field itself, so each
    ''' call nests one level deeper. The caller must set Client_ID and C_Directory first.
    ''' </summary>
    Public Sub Create_Client_Image()


        C_Directory = C_Directory & Client_ID & "\"

        ' System.IO is written out in full because Directory in this class is the form field that
        ' holds the picked file path.
        If Not System.IO.Directory.Exists(C_Directory) Then
            System.IO.Directory.CreateDirectory(C_Directory)
        End If
        ' The copy is skipped when the source path is already the destination, so an image is
        ' never compressed onto itself.
        If Directory <> C_Directory & File_Name Then
            Cls_Image_Compress_Save.Image_Compress_Save(Directory, C_Directory, File_Name)
        End If
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles B_Back.Click
        ' Gives focus back to the lookup box before this form closes.
        Frm_LookUp.T_LookUp.Focus()
        Me.Close()
    End Sub

    Private Sub B_ThumpImp_Click(sender As Object, e As EventArgs) Handles BP_ThumpImp.Click
        Dim DPFPEnroller As Frm_Finger_Enrollment
        DPFPEnroller = New Frm_Finger_Enrollment()
        ' The enrollment dialog is modal, so Template is read only after the user closes it.
        DPFPEnroller.ShowDialog()
        Try
            ' If reading the template throws, Template keeps its previous value, and the check
            ' below decides what is shown.
            Template = DPFPEnroller.Enroller.Template
        Catch ex As Exception
            MessageBox.Show("Thumb Impression Enrolled Faild." & vbLf & "Try Again Later.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        If Template IsNot Nothing Then
            ' P_Finger_Print is the visible sign that the next save will include the template
            ' bytes.
            P_Finger_Print.Visible = True
        Else
            MessageBox.Show("Thumb Impression Enrolled Faild." & vbLf & "Try Again Later.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub DG_Gallery_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Gallery.CellContentClick
        Try
            ' Reads the selected row's columns 1, 3 and 5 as ID, description and attachment path.
            ' Any error, such as no selected row, is swallowed and the previous values are kept.
            Attachment_ID = DG_Gallery.Item(1, DG_Gallery.SelectedRows(0).Index).Value.ToString
            T_Description.Text = DG_Gallery.Item(3, DG_Gallery.SelectedRows(0).Index).Value.ToString
            Directory_Attachment = DG_Gallery.Item(5, DG_Gallery.SelectedRows(0).Index).Value.ToString
        Catch ex As Exception

        End Try
        ' The delete button is shown only while an attachment ID is held.
        If Attachment_ID <> "" Then
            B_Delete_Document.Visible = True
        Else
            B_Delete_Document.Visible = False

        End If
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' TopMost is cleared so the statement form can appear above this one.
        Me.TopMost = False
        If T_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("You need to save your client first")
            Exit Sub
        End If

        ' The balances are read fresh from the database by T_ID rather than taken from the form.
        sql = "Select Account_Balance, Account_balance_Gold From Clients where id=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = T_ID.Text
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        Dim Balance As String
        Dim Balance_995 As String
        ' This needs T_ID to match a row, because Rows(0) must exist.
        Balance = dt.Rows(0).ItemArray(0)
        Balance_995 = dt.Rows(0).ItemArray(1)
        ' When Client995 is "1", the statement form that also shows the second gold balance is
        ' opened.
        If Frm_Main.Client995 = "1" Then
            Frm_Accounts_Client_Statement_995.T_Client_ID.Text = T_ID.Text
            Frm_Accounts_Client_Statement_995.T_NAME.Text = T_Name.Text
            Frm_Accounts_Client_Statement_995.T_Account.Text = Balance
            Frm_Accounts_Client_Statement_995.T_Account_995.Text = Balance_995
            Frm_Accounts_Client_Statement_995.Show()
        Else
            Frm_Accounts_Client_Statement.T_Client_ID.Text = T_ID.Text
            Frm_Accounts_Client_Statement.T_NAME.Text = T_Name.Text
            Frm_Accounts_Client_Statement.T_Account.Text = Balance
            Frm_Accounts_Client_Statement.Show()


        End If


    End Sub

    Private Sub Button1_Click_2(sender As Object, e As EventArgs) Handles Button1.Click
        If T_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Need to save the client first")
            Exit Sub
        End If
        ' The later index reads depend on this column order: 0 id, 1 Name, 2 balance, 3 Mobile, 4
        ' Email, 5 Address, 6 discount, 7 Country, 8 MOF, 9 Town, 10 State, 11 PostCode, 12
        ' Wholesaler. Reordering the list shifts every index.
        sql = " select id ,Name,Account_Balance, Mobile, Email,Address, Fidelity_Discount ,Country ,MOF
                , Town, State, PostCode,Wholesaler
        from clients where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = T_ID.Text
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        ' Fills the sales order form's fields before showing it, starting it as a new order with
        ' the return flag "1".
        Frm_Operations_Sales_Order.Receiver = "New Order"
        Frm_Operations_Sales_Order.Order_Return_Flag = "1"
        Frm_Operations_Sales_Order.C_ID = DG_Temp.Item(0, 0).Value.ToString
        Frm_Operations_Sales_Order.T_Client_Name.Text = DG_Temp.Item(1, 0).Value.ToString
        Frm_Operations_Sales_Order.T_Name_Certificate.Text = DG_Temp.Item(1, 0).Value.ToString
        Frm_Operations_Sales_Order.Balance_Before = DG_Temp.Item(2, 0).Value.ToString
        Frm_Operations_Sales_Order.L_Balance.Text = "Balance $" & DG_Temp.Item(2, 0).Value.ToString
        Frm_Operations_Sales_Order.Mobile = DG_Temp.Item(3, 0).Value.ToString
        Frm_Operations_Sales_Order.Email = DG_Temp.Item(4, 0).Value.ToString
        Frm_Operations_Sales_Order.Address = DG_Temp.Item(5, 0).Value.ToString
        Frm_Operations_Sales_Order.Client_Discount = DG_Temp.Item(6, 0).Value.ToString
        Frm_Operations_Sales_Order.MOF = DG_Temp.Item(8, 0).Value.ToString
        Frm_Operations_Sales_Order.T_Mobile_Certificate.Text = DG_Temp.Item(3, 0).Value.ToString
        ' Town, State and PostCode are each added on a new line only when they are not blank. For
        ' example, "12 Main St" with town "Springfield", a blank state and postcode "1000" gives
        ' three lines.
        If DG_Temp.Item(9, 0).Value.ToString.Trim <> "" Then
            Frm_Operations_Sales_Order.Address &= vbCrLf & DG_Temp.Item(9, 0).Value.ToString
        End If
        If DG_Temp.Item(10, 0).Value.ToString.Trim <> "" Then
            Frm_Operations_Sales_Order.Address &= vbCrLf & DG_Temp.Item(10, 0).Value.ToString
        End If
        If DG_Temp.Item(11, 0).Value.ToString.Trim <> "" Then
            Frm_Operations_Sales_Order.Address &= vbCrLf & DG_Temp.Item(11, 0).Value.ToString
        End If
        Frm_Operations_Sales_Order.Country = DG_Temp.Item(7, 0).Value.ToString


        ' Any value other than "1" after trimming, including blank, passes "0".
        If DG_Temp.Item(12, 0).Value.ToString.Trim = "1" Then
            Frm_Operations_Sales_Order.Wholesaler = "1"
        Else
            Frm_Operations_Sales_Order.Wholesaler = "0"
        End If


        Frm_Operations_Sales_Order.T_S_Barcode.Focus()
        Frm_Operations_Sales_Order.Show()
        Me.Close()


    End Sub

    Private Sub T_Instagram_TextChanged(sender As Object, e As EventArgs) Handles T_Instagram.TextChanged

    End Sub

    Private Sub T_MOF_TextChanged(sender As Object, e As EventArgs) Handles T_MOF.TextChanged

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Me.TopMost = False
        ' A value that already begins with the profile site prefix is opened as is. Anything else
        ' is treated as a handle and prefixed, then opened through the system's default handler.
        If T_Instagram.Text <> "" Then
            If T_Instagram.Text.StartsWith("https://www.instagram.com/") Then
                Dim Link As String = (T_Instagram.Text)
                System.Diagnostics.Process.Start(Link)
            Else
                Dim Link As String = "https://www.instagram.com/" & T_Instagram.Text
                System.Diagnostics.Process.Start(Link)

            End If



        End If

    End Sub

    Private Sub T_Name_TextChanged(sender As Object, e As EventArgs) Handles T_Name.TextChanged

    End Sub

    Private Sub B_Online_Access_Click(sender As Object, e As EventArgs) Handles B_Online_Access.Click
        If T_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Need to save the client first")
            Exit Sub
        End If

        Me.TopMost = False
        Frm_Operations_Torrinia_Clients_Online_Access.T_ID.Text = T_ID.Text
        Frm_Operations_Torrinia_Clients_Online_Access.T_Name.Text = T_Name.Text
        Frm_Operations_Torrinia_Clients_Online_Access.Show()

    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles T_TOWN.TextChanged

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()
        Try
            ' Directory and File_Name are assigned before the image loads, so they hold the
            ' dialog's values even when loading throws.
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            ' The old image is disposed only after the replacement is set, which releases its
            ' memory and the file lock held by Image.FromFile.
            Dim Old_Image As Image = PB_Gallery1.BackgroundImage
            PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
            If Old_Image IsNot Nothing Then
                Old_Image.Dispose()
            End If
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        ' Z_MO is emptied so that it holds only this client's row when the print form is shown.
        sql = " Delete  Z_MO "
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = "insert into  Z_MO ( Name,Mobile,Image_QR_Code)
                    Values ( @Name, @Mobile,  @Image_QR_Code
                    )"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name.Text
        cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile.Text
        Dim ms As New MemoryStream
        Try
            Dim qrGenerator As New QRCodeGenerator()
            ' Encodes T_Code at error-correction level Q and 20 pixels per module, then writes it
            ' as JPEG. If any step throws, the stream stays empty and an empty byte array is
            ' stored.
            Dim qrCodeData As QRCodeData = qrGenerator.CreateQrCode(T_Code.Text, QRCodeGenerator.ECCLevel.Q)
            Dim qrCode As New QRCoder.QRCode(qrCodeData)
            Dim qrCodeImage As Bitmap = qrCode.GetGraphic(20)
            qrCodeImage.Save(ms, Imaging.ImageFormat.Jpeg)

        Catch
        End Try
        cmd.Parameters.Add("@Image_QR_Code", SqlDbType.Image).Value = ms.ToArray
        ms.Dispose()
        ms.Flush()
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Me.TopMost = False
        Frm_Print_Client_QR_Code.Show()

    End Sub

    Private Sub BP_Add_Click(sender As Object, e As EventArgs) Handles BP_Add.Click
        ' Name, mobile and a saved client ID are required before any database access.
        If T_Secondary_Name.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Name can not be Empty", vbInformation, "")
            Exit Sub
        End If
        If T_Secondary_Mobile.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Mobile can not be Empty", vbInformation, "")
            Exit Sub
        End If
        If T_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Need to save the client first")
            Exit Sub
        End If
        Try
            ' The connection is opened here when closed, and a new transaction is started each time.
            transaction = Nothing
            ' The connection is opened only when it is closed, and all statements below share one
            ' transaction.
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If
            transaction = con.BeginTransaction
            Transaction_Failed = "0"

            ' The duplicate check covers every non-deleted secondary entry, whichever client it
            ' belongs to, not only this client's.
            sql = " select count(ID) FROM Client_Secondary_List where Mobile=@Mobile and delete_flag=0 "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Secondary_Mobile.Text.ToString
            adp = New SqlDataAdapter(cmd)
            Dim DT_Exist As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_Exist)

            If DT_Exist.Rows(0).ItemArray(0) > 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Already Exists!", MsgBoxStyle.Information, "")


                ' Exit Sub still runs Finally, which closes the connection before the transaction
                ' is committed, so nothing is inserted and the success message is skipped.
                Exit Sub
            End If


            sql = "insert into Client_Secondary_List (C_ID,Entry_Date,Name,Mobile,delete_flag) values (@C_ID,@Entry_Date,@Name,@Mobile,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_ID.Text
            ' Entry_Date is stored as the text of Now, so its format follows the current culture.
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Secondary_Name.Text
            cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Secondary_Mobile.Text
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            transaction.Commit()
        Catch ex As Exception
            ' Rolls back and closes the connection, and setting Transaction_Failed to "1" skips
            ' the success path below.
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If

        End Try


        ' The grid is reloaded and the inputs cleared only after a commit.
        If Transaction_Failed = "0" Then
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
            Load_Grid_Secondary_Client_Info()


            T_Secondary_Name.Clear()
            T_Secondary_Mobile.Clear()
        End If


    End Sub

    ''' <summary>
    ''' Lists this client's non-deleted secondary entries, oldest ID first. Column index 1 follows
    ''' the select list, which is Name. Errors show a message, and Finally closes the connection if
    ''' it is still open.
    ''' </summary>
    Public Sub Load_Grid_Secondary_Client_Info()

        Try
            sql = " select ID, Name, Mobile FROM Client_Secondary_List where delete_Flag ='0' and C_ID = @C_ID order by ID ASC "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_ID.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Client_Secondary_List.DataSource = dt
            DG_Client_Secondary_List.Columns(1).Visible = False


        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
    End Sub

End Class
