' A form that creates, edits or soft-deletes one row of Diamonds_Sales_Template, together with its
' photo in the gallery folder. The caller sets Receiver and, for an edit, ID before the form
' loads. The Load handler then builds the connection and shows either Save or Update and Delete,
' filling the controls from the row in Update mode. The shared Directory and File_Name fields
' carry the photo from the picker or the loaded row to Save or Update, which resize it into the
' gallery. Save and Update then write the row, open the print form and close this one.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports SyriLix.ControlCustomizer
Imports System.Drawing.Imaging

Public Class Frm_Operations_Diamonds_Sales_Simple_Form


    ''' <summary>
    ''' sql, cmd and adp are overwritten by every query, so they carry nothing from one handler to
    ''' the next.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created in the Load handler; each query opens it just around its own command and closes it
    ''' again.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter


    Public Type As String
    ''' <summary>
    ''' "New" shows only Save, and "Update" shows Update and Delete and loads the row; any other
    ''' value leaves the designer's button visibility and loads nothing.
    ''' </summary>
    Public Receiver As String
    ''' <summary>
    ''' Save sets this from Now. Update writes back the value Load_Details read, so an edit keeps
    ''' the original entry time. Both pass it to the print form.
    ''' </summary>
    Public Entry_Date_Time As String
    ''' <summary>
    ''' Key of the row, bound as NVarChar in the load, duplicate-check, update and delete queries.
    ''' </summary>
    Public ID As String
    ''' <summary>
    ''' Full path of the image to be resized. Together with File_Name it is set by the picker or by
    ''' Load_Details.
    ''' </summary>
    Public Directory As String
    Public File_Name As String
    Public Status As String
    ''' <summary>
    ''' Ends in a backslash, so plain concatenation with File_Name gives a valid path, as for
    ''' File_Directory below.
    ''' </summary>
    Dim OutputFolderPath As String = "\\server\Gallery\"
    Private OpenFileDialog1 As New OpenFileDialog()

    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        ' Now is turned into a string in the current culture's format, and that string is what
        ' gets stored and passed on.
        Entry_Date_Time = Now()
        ' A client name is required only for a sold item; an available item may have none.
        If T_Client_Name.Text = "" And CB_Sold.Checked = True Then
            Cls_Other_Functions.LocalizedMsgBox("Client Name is mandatory")
            Return
        End If
        ' These checks test only for empty text. A price of "abc" passes and is stored as text,
        ' because every parameter is NVarChar.
        If T_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory")
            Return
        End If
        If T_Weight.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Weight is mandatory")
            Return
        End If
        If T_Gold_Karat.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Gold Karat is mandatory")
            Return
        End If
        If T_Diamond_Weight.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Diamond Weight is mandatory")
            Return
        End If
        If T_Price.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Price is mandatory")
            Return
        End If
        Dim Temp_count As DataTable
        ' An empty barcode is checked like any other, so a blank barcode is refused once any row
        ' already has a blank one.
        sql = "  Select Count(ID) From Diamonds_Sales_Template where barcode =@Barcode "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
        adp = New SqlDataAdapter(cmd)
        Temp_count = New DataTable
        Try
            con.Open()
            ' The select runs here once and again inside Fill; the count used below comes from
            ' Fill.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Temp_count)
        Finally
            con.Close()
        End Try
        ' COUNT always returns one row, so Rows(0) exists even when nothing matches.
        If Temp_count.Rows(0).ItemArray(0) > 0 Then
            MsgBox("Barcode Already Exist!")
            Exit Sub
        End If
        ' With no picture chosen, the row points at the shared Empty.jpg and nothing is written to
        ' the gallery.
        If File_Name = "" Then
            Directory = "\\server\Gallery\Empty.jpg"
            File_Name = "Empty.jpg"
        Else
            Try
                ' Errors while creating the folder are swallowed; if the folder is still missing,
                ' the image save below fails and stops the save.
                If Not System.IO.Directory.Exists("\\server\Gallery\") Then
                    System.IO.Directory.CreateDirectory("\\server\Gallery\")
                End If
            Catch
            End Try
            Try
                Dim FullPath As String = Directory
                Using img As Bitmap = CType(Image.FromFile(Directory), Bitmap) ''' declare existing file path
                    ' The photo is always stretched to exactly 500x374 with no aspect-ratio
                    ' correction, so a 4000x3000 shot barely changes shape but a 3000x4000
                    ' portrait is squashed. Any failure here stops the save before the row below
                    ' is written.
                    Using Resized As Bitmap = New Bitmap(CType(img, Image), 500, 374) ''' return image with new size
                        ' The gallery file gets a new unique name, so items whose photos share a
                        ' name keep separate files.
                        File_Name = Guid.NewGuid().ToString("N") & Path.GetExtension(File_Name)
                        Resized.Save(Path.Combine(OutputFolderPath, File_Name), ImageFormat.Jpeg) ''' Declare new location and save

                    End Using
                End Using
            Catch
                MsgBox("Image could not be saved!")
                Exit Sub
            End Try
        End If



        sql = " Insert into Diamonds_Sales_Template (Barcode, Status,Entry_Date_Time,Entry_Date,Client_Name,Mobile,Description,Weight,Gold_Karat,Diamond_Weight,Price,Notes,File_Name,File_Directory,Delete_Flag ) values 
            ( @Barcode,@Status,@Entry_Date_Time,@Entry_Date,@Client_Name,@Mobile,@Description,@Weight,@Gold_Karat,@Diamond_Weight,@Price,@Notes,@File_Name,@File_Directory,@Delete_Flag ) 
"
        cmd = New SqlCommand(sql, con)
        ' The status is taken from the checkbox, which also decides above whether a client name is
        ' required.
        If CB_Sold.Checked = True Then
            cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Sold"
        Else
            cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Available"
        End If
        cmd.Parameters.Add("@File_Name", SqlDbType.NVarChar).Value = File_Name
        ' Built from the gallery folder and the new name rather than from Directory, so the row
        ' points at the resized copy. With no photo this gives "\\server\Gallery\" & "Empty.jpg".
        cmd.Parameters.Add("@File_Directory", SqlDbType.NVarChar).Value = OutputFolderPath & File_Name
        ' The picker's displayed text is stored, so the stored format follows the control's format
        ' and culture.
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = DTP_Entry_Date.Text
        cmd.Parameters.Add("@Entry_Date_Time", SqlDbType.NVarChar).Value = Entry_Date_Time

        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
        cmd.Parameters.Add("@Client_Name", SqlDbType.NVarChar).Value = T_Client_Name.Text
        cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile.Text
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
        cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight.Text
        cmd.Parameters.Add("@Gold_Karat", SqlDbType.NVarChar).Value = T_Gold_Karat.Text
        cmd.Parameters.Add("@Diamond_Weight", SqlDbType.NVarChar).Value = T_Diamond_Weight.Text
        cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = T_Price.Text
        cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = T_Notes.Text
        ' "0" marks a live row; B_Delete sets "1" instead of removing the row.
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Card Price takes precedence over Card, and A4 is used when neither is checked. If both
        ' boxes are checked, the print form gets "Card Price".
        If (CB_CARD_PRICE.Checked) Then
            Frm_Print_Diamonds_Sales_Template.Reicever_Print = "Card Price"
        Else
            If (CB_CARD.Checked) Then
                Frm_Print_Diamonds_Sales_Template.Reicever_Print = "Card"
            Else
                Frm_Print_Diamonds_Sales_Template.Reicever_Print = "A4"
            End If

        End If
        ' The print form's default instance receives the layout and the entry time before it is
        ' shown.
        Frm_Print_Diamonds_Sales_Template.Entry_Date_Time = Entry_Date_Time
        Frm_Print_Diamonds_Sales_Template.Show()
        Me.Close()
    End Sub
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        If T_Client_Name.Text = "" And CB_Sold.Checked = True Then
            Cls_Other_Functions.LocalizedMsgBox("Client Name is mandatory")
            Return
        End If
        If T_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory")
            Return
        End If
        If T_Weight.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Weight is mandatory")
            Return
        End If
        If T_Gold_Karat.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Gold Karat is mandatory")
            Return
        End If
        If T_Diamond_Weight.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Diamond Weight is mandatory")
            Return
        End If
        If T_Price.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Price is mandatory")
            Return
        End If
        ' Status is set here, but the parameters below read the checkbox again.
        If CB_Sold.Checked = True Then
            Status = "Sold"
        Else
            Status = "Available"
        End If

        ' As in Save, a barcode already used by any other row is refused.
        Dim Temp_count As New DataTable
        ' Excluding this row's own ID lets an edit keep its barcode. If row 7 holds "A1" and is
        ' saved again with "A1", the count is 0.
        sql = "  Select Count(ID) From Diamonds_Sales_Template where barcode =@Barcode and ID <> @ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = ID
        adp = New SqlDataAdapter(cmd)
        ' The connection is closed here, so Fill opens and closes it itself.
        adp.Fill(Temp_count)
        If Temp_count.Rows(0).ItemArray(0) > 0 Then
            MsgBox("Barcode Already Exist!")
            Exit Sub
        End If
        ' In Update mode File_Name comes from the loaded row. A row saved without a photo
        ' therefore has "Empty.jpg" here and goes through the resize branch below.
        If File_Name = "" Then
            Directory = "\\server\Gallery\Empty.jpg"
            File_Name = "Empty.jpg"
        Else
            Try
                If Not System.IO.Directory.Exists("\\server\Gallery\") Then
                    System.IO.Directory.CreateDirectory("\\server\Gallery\")
                End If
            Catch
            End Try
            ' Unlike Save, a failed resize is ignored here, and the row is still updated with
            ' whatever File_Name holds.
            Try
                Dim FullPath As String = Directory
                Using img As Bitmap = CType(Image.FromFile(Directory), Bitmap) ''' declare existing file path
                    Using Resized As Bitmap = New Bitmap(CType(img, Image), 500, 374) ''' return image with new size
                        ' An unchanged photo has Directory equal to OutputFolderPath & File_Name,
                        ' so it keeps its name and is rewritten in place. A newly picked
                        ' "C:\pics\ring.png" gets a new GUID name ending in ".png", although the
                        ' data is JPEG-encoded.
                        If Directory <> OutputFolderPath & File_Name Then
                            File_Name = Guid.NewGuid().ToString("N") & Path.GetExtension(File_Name)
                        End If
                        Resized.Save(Path.Combine(OutputFolderPath, File_Name), ImageFormat.Jpeg) ''' Declare new location and save

                    End Using
                End Using
            Catch
            End Try
        End If


        sql = " Update Diamonds_Sales_Template set  Status =@Status,Barcode=@Barcode,
            Entry_Date_Time=@Entry_Date_Time,Entry_Date=@Entry_Date,
                Client_Name=@Client_Name,Mobile=@Mobile,Description=@Description,Weight=@Weight,
                Gold_Karat=@Gold_Karat,Diamond_Weight=@Diamond_Weight,Price=@Price,
                Notes=@Notes,File_Name=@File_Name,File_Directory=@File_Directory,Delete_Flag=@Delete_Flag
                where Id=@Id 
         
"
        cmd = New SqlCommand(sql, con)
        If CB_Sold.Checked = True Then
            cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Sold"
        Else
            cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Available"
        End If
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
        cmd.Parameters.Add("@File_Name", SqlDbType.NVarChar).Value = File_Name
        cmd.Parameters.Add("@File_Directory", SqlDbType.NVarChar).Value = OutputFolderPath & File_Name
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = DTP_Entry_Date.Text
        ' This is the value Load_Details read, not a new time.
        cmd.Parameters.Add("@Entry_Date_Time", SqlDbType.NVarChar).Value = Entry_Date_Time
        cmd.Parameters.Add("@Client_Name", SqlDbType.NVarChar).Value = T_Client_Name.Text
        cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile.Text
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
        cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight.Text
        cmd.Parameters.Add("@Gold_Karat", SqlDbType.NVarChar).Value = T_Gold_Karat.Text
        cmd.Parameters.Add("@Diamond_Weight", SqlDbType.NVarChar).Value = T_Diamond_Weight.Text
        cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = T_Price.Text
        cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = T_Notes.Text
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = ID
        ' Every update also resets the flag to "0".
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        If (CB_CARD_PRICE.Checked) Then
            Frm_Print_Diamonds_Sales_Template.Reicever_Print = "Card Price"
        Else
            If (CB_CARD.Checked) Then
                Frm_Print_Diamonds_Sales_Template.Reicever_Print = "Card"
            Else
                Frm_Print_Diamonds_Sales_Template.Reicever_Print = "A4"
            End If

        End If
        Frm_Print_Diamonds_Sales_Template.Entry_Date_Time = Entry_Date_Time
        Frm_Print_Diamonds_Sales_Template.Show()
        Me.Close()
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The filter accepts any file; a non-image fails in FromFile below, and that failure is
        ' ignored.
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            ' Directory and File_Name are overwritten before the image is read. An unreadable
            ' pick therefore still replaces them.
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            ' Image.FromFile keeps the chosen file open for as long as the image is shown as the
            ' background.
            PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        Catch
        End Try
    End Sub
    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles B_Capture_Image.Click
        ' Opens the capture form without waiting and with this Receiver value; nothing in this
        ' form reads a result back.
        Frm_Capture_Image.Receiver = "Obvezo PO"
        Frm_Capture_Image.Show()
    End Sub
    ''' <summary>
    ''' Delete is soft: the row stays in the table with Delete_Flag set to '1'.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        ' DefaultButton2 makes No the default, so pressing Enter does not delete.
        Dim ans = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !")
        If ans = MsgBoxResult.Yes Then
            sql = " Update Diamonds_Sales_Template set Delete_Flag='1'
                where Id=@ID 
         "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = ID
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            Me.Close()
        End If
    End Sub
    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Close()
    End Sub

    ''' <summary>
    ''' Language, layout and hover text are applied before any data is loaded into the controls.
    ''' </summary>
    Private Sub Frm_Operations_Diamonds_Sales_Simple_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' Get(0) takes the first appSettings entry by position, so reordering the config file
        ' changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        If Receiver = "New" Then
            B_Update.Visible = False
            B_Delete.Visible = False
            B_Save.Visible = True
        ElseIf Receiver = "Update" Then
            B_Update.Visible = True
            B_Delete.Visible = True
            B_Save.Visible = False
            Load_Details()
        End If
    End Sub

    ''' <summary>
    ''' Fills the controls and the photo fields from the row whose ID is set. Rows(0) throws if no
    ''' row has that ID.
    ''' </summary>
    Sub Load_Details()
        sql = "Select  Barcode,Entry_Date_Time,Entry_Date,Client_Name,Mobile,Description,Weight,Gold_Karat,Diamond_Weight,Price,Notes,File_Name,File_Directory,Status,ID from 
            Diamonds_Sales_Template where ID=@ID 
"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = ID
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        T_Barcode.Text = dt.Rows(0).Item("Barcode").ToString()
        ' These two values are assigned without ToString, so a null in either column fails the
        ' conversion.
        Entry_Date_Time = dt.Rows(0).Item("Entry_Date_Time")
        DTP_Entry_Date.Text = dt.Rows(0).Item("Entry_Date")
        T_Client_Name.Text = dt.Rows(0).Item("Client_Name").ToString()
        T_Mobile.Text = dt.Rows(0).Item("Mobile").ToString()
        T_Gold_Karat.Text = dt.Rows(0).Item("Gold_Karat").ToString()
        T_Description.Text = dt.Rows(0).Item("Description").ToString()
        T_Weight.Text = dt.Rows(0).Item("Weight").ToString()
        T_Diamond_Weight.Text = dt.Rows(0).Item("Diamond_Weight").ToString()
        T_Price.Text = dt.Rows(0).Item("Price").ToString()
        T_Notes.Text = dt.Rows(0).Item("Notes").ToString()
        ' These two fields become Update's photo source, so an edit with no new pick re-processes
        ' the stored gallery file.
        File_Name = dt.Rows(0).Item("File_Name").ToString()
        Directory = dt.Rows(0).Item("File_Directory").ToString()
        ' Any status other than "Sold" leaves the box unchecked, so the row is saved as
        ' "Available" on the next update.
        If dt.Rows(0).Item("Status") = "Sold" Then
            CB_Sold.Checked = True
        Else
            CB_Sold.Checked = False
        End If

        Try
            ' The picture box shows a copy at the fixed path Temp.jpg, which each load replaces,
            ' rather than the stored file itself.
            If File.Exists("\\server\Gallery\Temp.jpg") Then
                File.Delete("\\server\Gallery\Temp.jpg")
            End If
            File.Copy(Directory, "\\server\Gallery\Temp.jpg")
        Catch
            ' If the copy fails, for example because the stored file is missing, the picture stays
            ' empty but the text fields are already filled.
            Exit Sub
        End Try

        Try
            ' This is reached only when the copy succeeded.
            PB_Gallery1.Load("\\server\Gallery\Temp.jpg")
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

        Catch

        End Try
    End Sub
End Class
