' Adds, edits and soft-deletes one supplier row in the Suppliers table, and keeps that supplier's
' file attachments on disk and in Supplier_Attachments. Callers set T_S_ID, C_ID and Receiver
' before the form loads, and Load reads feature flags from Frm_Main to decide which panels show.
' Every query goes through the shared connection con, which is created in Load, so Load must run
' before any handler. A grid click records the chosen attachment's ID and path, and the delete
' button and the double-click open both use that state. Upload and delete reload the grid
' afterwards.
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Microsoft.Reporting.Map.WebForms.BingMaps
Imports Seagull.BarTender.Print

Public Class Frm_Accounts_Supplier_New
    ''' <summary>
    ''' sql, cmd and adp are shared by every handler and are rebuilt before each query, so no
    ''' handler relies on what a previous one left in them.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim inventory As String
    ''' <summary>
    ''' When this equals "Supplier Expense", a successful save copies the new supplier's name and ID
    ''' into Frm_Operations_Expenses_New.
    ''' </summary>
    Public Receiver As String
    Dim OpenFileDialog1 As New OpenFileDialog
    ''' <summary>
    ''' ID of the linked client, set from outside the form. Both "" and "0" mean no link, and the
    ''' save and update handlers store "" as "0".
    ''' </summary>
    Public C_ID As String
    Public Directory As String
    Public File_Name As String
    Public Supplier_ID As String
    Public C_Directory As String
    Public Source As String
    ''' <summary>
    ''' Holds "Primary" or "Secondary", taken from the radio buttons just before an insert or
    ''' update.
    ''' </summary>
    Public Default_Currency As String


    ''' <summary>
    ''' Directory_Attachment and Attachment_ID describe the attachment last clicked in DG_Gallery,
    ''' and upload reuses Directory_Attachment for the file it picks.
    ''' </summary>
    Dim Directory_Attachment As String
    Dim File_Attachment As String
    Dim Attachment_ID As String

    Private Sub Frm_Accounts_Supplier_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SyriLix.Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        SyriLix.ControlCustomizer.LayoutConfigFromMain(Me)
        SyriLix.Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is whichever appSettings entry comes first, found by position
        ' rather than by key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
        Frm_LookUp.TopMost = False
        Me.BringToFront()

        ' The currency panel shows only when both flags are exactly "1". Any other value of either
        ' flag hides it.
        If Frm_Main.Secondary_Currency_Feature <> "1" Or Frm_Main.Supplier_Default_Currency <> "1" Then
            P_Currency.Visible = False
        End If

        If Frm_Main.Link_Supplier_Client = "1" Then
            P_Link_Client_Account.Visible = True
        Else
            P_Link_Client_Account.Visible = False
        End If

        ' For a new supplier T_S_ID is empty, so this returns at once and the gallery stays empty.
        Load_User_Attachments()

        Try
            ' The client name is fetched only for a real link. If no Clients row matches, Rows(0)
            ' throws and the Catch just closes the connection, leaving T_Account_Name blank.
            If C_ID <> "0" And C_ID <> "" Then
                sql = ("Select Name from Clients where ID =@ID")
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = C_ID
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                T_Account_Name.Text = dt.Rows(0).Item("Name").ToString
            End If
        Catch
            Try
                con.Close()
            Catch

            End Try
        End Try

    End Sub


    ''' <summary>
    ''' Swallowing every key makes the supplier ID read-only from the keyboard. Only code sets it.
    ''' </summary>
    Private Sub T_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_ID.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_FName_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Name.KeyPress
        ' Key code 39 is the apostrophe. This field and the other text fields reject it and accept
        ' every other key.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_EMAIL_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_EMAIL.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Address_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Address.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Mobile_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Mobile.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub B_Save_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub T_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub


    Private Sub T_MOF_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_MOF.KeyPress

        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub


    Private Sub CB_Type_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Saving a new supplier takes these steps in order: require name and mobile, read the currency
    ''' choice, reject a duplicate, insert the row, then optionally hand the new ID back to the
    ''' expense form.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_Save.Click

        If T_Name.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Name Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If T_Mobile.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Phone Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If RB_Primary.Checked = True Then
            Default_Currency = "Primary"
        Else
            Default_Currency = "Secondary"
        End If

        ' A duplicate means the same name and the same mobile among rows that are not deleted. A
        ' soft-deleted supplier with those values can therefore be added again.
        sql = (" select count(name) from Suppliers where Name=@Name and mobile =@Mobile and delete_Flag='0' ")
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name.Text.ToString
        cmd.Parameters.Add("@Mobile", SqlDbType.VarChar).Value = T_Mobile.Text
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The count comes back through the DG grid, and cell (0,0) holds the single COUNT value.
        ' For example, one live match gives i = 1 and the save stops.
        DG.DataSource = dt
        Dim i As Integer
        i = DG(0, 0).Value

        If i >= 1 Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier Already Exists", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        Dim Production_Loss_Benefit As String

        If CB_Production_Loss_Benefit.Checked = True Then
            Production_Loss_Benefit = "1"
        Else
            Production_Loss_Benefit = "0"
        End If

        Dim Manufacture As String

        If CB_MANUFACTURER.Checked = True Then
            Manufacture = "1"
        Else
            Manufacture = "0"
        End If

        ' An empty C_ID becomes "0" so the column holds the same "no link" value that
        ' B_Remove_Link writes.
        If C_ID = "" Then
            C_ID = "0"
        End If

        ' A new supplier always starts with both balances at '0' and delete_flag '0'. Active_Date
        ' is stored as the picker's displayed text, not as a date value.
        sql = ("insert into Suppliers (C_ID,MANUFACTURER,Default_Currency,Production_Loss_Benefit,Name,account_balance,account_balance_Gold,Phone,mobile,email,address,Active_Date,remarks,MOF,delete_flag) values (@C_ID,@Manufacturer,@Default_Currency,@Production_Loss_Benefit,@Name,'0','0',@Phone,@Mobile,@Email,@Address,@Active_Date,@Remarks,@MOF,'0')")
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        cmd.Parameters.Add("@Manufacturer", SqlDbType.NVarChar).Value = Manufacture
        cmd.Parameters.Add("@Default_Currency", SqlDbType.NVarChar).Value = Default_Currency
        cmd.Parameters.Add("@Production_Loss_Benefit", SqlDbType.NVarChar).Value = Production_Loss_Benefit
        cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name.Text.ToString
        cmd.Parameters.Add("@Phone", SqlDbType.NVarChar).Value = T_Phone.Text.ToString
        cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile.Text.ToString
        cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = T_EMAIL.Text.ToString
        cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = T_Address.Text.ToString
        cmd.Parameters.Add("@Active_Date", SqlDbType.VarChar).Value = DTP_Active_Date.Text.ToString
        cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_Remarks.Text.ToString
        cmd.Parameters.Add("@MOF", SqlDbType.NVarChar).Value = T_MOF.Text
        con.Open()
        ' Finally closes the connection even when the insert throws. The exception still reaches
        ' the caller, and no success message is shown.
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Supplier successfully Saved", MsgBoxStyle.Information, "")

        ' The duplicate check before the insert means this lookup normally finds just the row that
        ' was inserted, and its ID is passed to the expense form through DG cell (0,0).
        If Receiver = "Supplier Expense" Then
            sql = ("Select id from Suppliers where name = @Name and mobile =@Mobile and delete_flag='0' ")
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name.Text
            cmd.Parameters.Add("@Mobile", SqlDbType.VarChar).Value = T_Mobile.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt4 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt4)
            con.Close()
            DG.DataSource = dt4
            Frm_Operations_Expenses_New.T_Name.Text = T_Name.Text
            Frm_Operations_Expenses_New.T_S_ID.Text = DG(0, 0).Value.ToString
        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' TopMost is cleared so the lookup window can appear above this form. The lookup is told which
    ''' caller asked through its Receiver value.
    ''' </summary>
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        TopMost = False
        Frm_LookUp.Receiver = "Link Supplier Client"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' The link is cleared in the database at once, without waiting for Update. Resetting C_ID to
    ''' "0" keeps a later Update from restoring the old link.
    ''' </summary>
    Private Sub B_Remove_Link_Click(sender As Object, e As EventArgs) Handles B_Remove_Link.Click
        sql = (" Update Suppliers set C_ID ='0' where id= @ID")
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = T_S_ID.Text.ToString
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        T_Account_Name.Clear()
        C_ID = "0"
        Cls_Other_Functions.LocalizedMsgBox("Supplier Link Removed!", MsgBoxStyle.Information, "")
    End Sub


    ''' <summary>
    ''' Confirmation comes before validation. DefaultButton2 makes No the default, so pressing Enter
    ''' cancels.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        Dim message, title, msgResult
        Dim style
        style = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
        message = "Are you sure you want to Update this Supplier ?"
        title = "Confirm Update !"
        msgResult = Cls_Other_Functions.LocalizedMsgBox(message, style, title)

        If msgResult = MsgBoxResult.Yes Then

            If T_Name.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Name Is Mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            If T_Mobile.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Mobile Is Mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            Dim Production_Loss_Benefit As String

            If CB_Production_Loss_Benefit.Checked = True Then
                Production_Loss_Benefit = "1"
            Else
                Production_Loss_Benefit = "0"
            End If

            If RB_Primary.Checked = True Then
                Default_Currency = "Primary"
            Else
                Default_Currency = "Secondary"
            End If

            Dim Manufacture As String

            If CB_MANUFACTURER.Checked = True Then
                Manufacture = "1"
            Else
                Manufacture = "0"
            End If

            If C_ID = "" Then
                C_ID = "0"
            End If

            ' The update overwrites every editable column of the row whose id is in T_S_ID. Unlike
            ' the save, it runs no duplicate name and mobile check.
            sql = (" Update Suppliers set C_ID =@C_ID,MANUFACTURER=@Manufacturer,Default_Currency= @Default_Currency ,Production_Loss_Benefit=@Production_Loss_Benefit,  Active_Date=@Active_Date, Name =  @Name,Phone=@Phone,mobile =  @Mobile,email = @Email,address = @Address,remarks=@Remarks, MOF=@MOF    where id= @ID")
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@C_ID", SqlDbType.VarChar).Value = C_ID
            cmd.Parameters.Add("@Manufacturer", SqlDbType.VarChar).Value = Manufacture
            cmd.Parameters.Add("@Default_Currency", SqlDbType.VarChar).Value = Default_Currency
            cmd.Parameters.Add("@Production_Loss_Benefit", SqlDbType.VarChar).Value = Production_Loss_Benefit
            cmd.Parameters.Add("@Active_Date", SqlDbType.VarChar).Value = DTP_Active_Date.Text
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name.Text.ToString
            cmd.Parameters.Add("@Phone", SqlDbType.NVarChar).Value = T_Phone.Text
            cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile.Text.ToString
            cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = T_EMAIL.Text.ToString
            cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = T_Address.Text.ToString
            cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_Remarks.Text
            cmd.Parameters.Add("@MOF", SqlDbType.NVarChar).Value = T_MOF.Text
            cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = T_S_ID.Text.ToString
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Supplier Successfully Updated", MsgBoxStyle.Information, "")
            Me.Close()
        End If

    End Sub


    ''' <summary>
    ''' The indices 1, 3 and 5 line up with ID, Description and File_Directory only when one column
    ''' precedes the query's bound columns. These are the same indices Load_User_Attachments hides.
    ''' </summary>
    Private Sub DG_Gallery_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Gallery.CellContentClick
        Try
            Attachment_ID = DG_Gallery.Item(1, DG_Gallery.SelectedRows(0).Index).Value.ToString
            T_Description.Text = DG_Gallery.Item(3, DG_Gallery.SelectedRows(0).Index).Value.ToString
            Directory_Attachment = DG_Gallery.Item(5, DG_Gallery.SelectedRows(0).Index).Value.ToString
        Catch
            Attachment_ID = ""
            Directory_Attachment = ""
        End Try
        If Attachment_ID <> "" Then
            B_Delete_Document.Visible = True
        Else
            B_Delete_Document.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Deleting is a soft delete. The row stays in the table with delete_flag '1', the login name
    ''' in upper case, and the current time as culture-formatted text.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B_Delete.Click

        Dim message, title, msgResult
        Dim style
        style = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2

        message = "Are you sure you want to Delete this Supplier ?"
        title = "Confirm Delete !"
        msgResult = Cls_Other_Functions.LocalizedMsgBox(message, style, title)

        If msgResult = MsgBoxResult.Yes Then

            ' Only rows with delete_flag '0' count in the duplicate check, so after this the same
            ' name and mobile can be saved again.
            sql = (" Update Suppliers set delete_flag='1',delete_user=@Delete_User,delete_date =@Delete_Date where id= @ID")

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Delete_User", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = CStr(Now)
            cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = T_S_ID.Text.ToString
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Cls_Other_Functions.LocalizedMsgBox("Supplier Successfully Deleted", MsgBoxStyle.Information, "")

            Me.Close()

        End If
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub B_Upload_Document_Click(sender As Object, e As EventArgs) Handles B_Upload_Document.Click
        ' The supplier must already exist, because its ID names the attachment folder and fills
        ' the S_ID column.
        If T_S_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("You Need to save the Supplier first")
            Exit Sub
        End If
        If T_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory")
            Exit Sub
        End If

        ' The filter allows any file type.
        OpenFileDialog1.Filter = "Files (*.*) |*.*"
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        Directory_Attachment = OpenFileDialog1.FileName
        File_Attachment = OpenFileDialog1.SafeFileName

        ' An empty FileName ends the upload here.
        If Directory_Attachment = "" Then
            Cls_Other_Functions.LocalizedMsgBox("File Name is empty; Upload not successful")
            Exit Sub
        End If

        ' The base directory must end with a path separator. For example, a base of "Images\" and
        ' ID "12" gives "Images\12\Attachments\".
        Dim Attachment_Location As String = Frm_Main.Supplier_Image_Directory & T_S_ID.Text & "\Attachments\"
        If IO.Directory.Exists(Attachment_Location) = False Then
            IO.Directory.CreateDirectory(Attachment_Location)
        End If

        ' File.Copy onto the same path throws, so the copy is skipped when the chosen file is
        ' already the stored one. A new file whose name is already taken on disk is stored under
        ' a unique prefixed name.
        Dim Stored_Path As String = Attachment_Location & File_Attachment
        If Directory_Attachment <> Stored_Path Then
            If IO.File.Exists(Stored_Path) Then
                ' The "N" format gives 32 hex digits without hyphens, so the stored name differs
                ' from every existing one while keeping the original name at its end.
                Stored_Path = Attachment_Location & Guid.NewGuid().ToString("N") & "_" & File_Attachment
            End If
            ' Overwrite is set to True, but when a file already exists the target name was just
            ' made unique.
            IO.File.Copy(Directory_Attachment, Stored_Path, True)
        End If

        ' The @C_ID parameter fills the S_ID column. File_Name keeps the name the user picked,
        ' while File_Directory holds the path actually written, which may carry the prefix.
        sql = "Insert into Supplier_Attachments (Entry_Date,S_ID,Description,File_Name,
                    File_Directory,Delete_Flag) 
                values(@Entry_Date,@C_ID,@Description,@File_Name,@File_Directory,@Delete_Flag) 
                "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.VarChar).Value = T_S_ID.Text
        cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = T_Description.Text
        cmd.Parameters.Add("@File_Name", SqlDbType.VarChar).Value = File_Attachment
        cmd.Parameters.Add("@File_Directory", SqlDbType.VarChar).Value = Stored_Path
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.VarChar).Value = "0"
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Clearing the attachment state means the next delete or open needs a fresh grid click.
        T_Description.Clear()
        File_Attachment = ""
        Directory_Attachment = ""
        Load_User_Attachments()
        B_Delete_Document.Visible = False
    End Sub

    ''' <summary>
    ''' Fills DG_Gallery with this supplier's live attachments. It does nothing until the supplier
    ''' has an ID.
    ''' </summary>
    Public Sub Load_User_Attachments()

        If T_S_ID.Text = "" Then
            Exit Sub
        End If

        sql = "Select ID, Entry_Date, Description,File_Name,File_Directory
            from Supplier_Attachments where S_ID=@S_ID and delete_flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@S_ID", SqlDbType.VarChar).Value = T_S_ID.Text
        adp = New SqlDataAdapter(cmd)
        Dim dt_attach As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_attach)
        con.Close()

        DG_Gallery.DataSource = dt_attach

        ' Column 1 (the ID) and column 5 (the full stored path) are hidden. The click handler
        ' still reads them by index.
        DG_Gallery.Columns(1).Visible = False
        DG_Gallery.Columns(5).Visible = False

    End Sub

    ''' <summary>
    ''' Attachment_ID is set only by a grid click and cleared on failure, so an empty value means
    ''' nothing is selected.
    ''' </summary>
    Private Sub B_Delete_Document_Click(sender As Object, e As EventArgs) Handles B_Delete_Document.Click
        If Attachment_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Select Attachement to delete")
            Exit Sub
        End If
        If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to delete the attached file?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
            ' The attachment is soft-deleted. The file stays on disk and the row is only flagged,
            ' so the gallery reload leaves it out.
            sql = "Update Supplier_Attachments Set Delete_Flag=@Delete_Flag,
                Delete_Date=@Delete_Date,Delete_User=@Delete_User where ID=@ID
                                "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = Attachment_ID
            cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Delete_User", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.VarChar).Value = "1"
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            B_Delete_Document.Visible = False
            Load_User_Attachments()
        End If

    End Sub

    ''' <summary>
    ''' Opens the path recorded by the last grid click with the shell's default program for that
    ''' file type.
    ''' </summary>
    Private Sub DG_Gallery_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Gallery.CellContentDoubleClick
        'Listing for Double Click on the selected document in the DG_Gallery
        Try
            If T_S_ID.Text <> "" Then
                Me.TopMost = False
                Process.Start(Directory_Attachment)
            End If
        Catch
        End Try
    End Sub

End Class
