' Backs a maintenance form's settings handlers, an image shrink batch and developer
' text-extraction tools. Toggle handlers flip a '0'/'1' flag in the app config table, and save
' buttons write a text box into the License or app config table through a named parameter. After
' each write, the handler copies the same value into a matching field on Frm_Main. Every handler
' reuses the shared sql, cmd, con, adp and Result members and opens and closes con itself, so no
' handler may run while another holds con open. The remaining buttons scan forms, source files or
' inventory images and write results to text files or back to the database.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports SyriLix.Cls_User_Lockings

Partial Public Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Flips one config flag by reading the toggle's Checked value as the state before the click:
    ''' False writes '1' and reports "Enabled", True writes '0' and reports "Disabled". New_Value
    ''' keeps the chosen value so Frm_Main can be updated only after the write.
    ''' </summary>
    Private Sub TG_Diamonds_Inventory_Filter_By_Ounce_Click(sender As Object, e As EventArgs) Handles TG_Diamonds_Inventory_Filter_By_Ounce.Click
        Dim New_Value As String
        ' Example: with the toggle unchecked, sql sets the column to '1', Result is "Enabled", and
        ' the message reads "Diamonds_Inventory_Filter_By_Ounce Enabled !".
        If TG_Diamonds_Inventory_Filter_By_Ounce.Checked = False Then
            ' The UPDATE has no WHERE clause, so the value goes to every row of VELTENIX_App_Config.
            ' The same holds for every save on this form.
            sql = "Update VELTENIX_App_Config Set Diamonds_Inventory_Filter_By_Ounce='1'"
            Result = "Enabled"
            New_Value = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Diamonds_Inventory_Filter_By_Ounce='0'"
            Result = "Disabled"
            New_Value = "0"
        End If
        ' The Try/Finally closes con even when ExecuteNonQuery throws, so later handlers can still
        ' call con.Open on the shared connection.
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Frm_Main's copy is set only after the write succeeds.
        My.Forms.Frm_Main.Diamonds_Inventory_Filter_By_Ounce = New_Value
        Cls_Other_Functions.LocalizedMsgBox("Diamonds_Inventory_Filter_By_Ounce " & Result & " !")
    End Sub

    ''' <summary>
    ''' Same flag flip as the ounce toggle, but Frm_Main.RV_PV_Approval is assigned inside the If,
    ''' before the UPDATE runs; if the write throws, the in-memory value has already changed while
    ''' the database has not.
    ''' </summary>
    Private Sub TG_RV_PV_Approval_Click(sender As Object, e As EventArgs) Handles TG_RV_PV_Approval.Click
        If TG_RV_PV_Approval.Checked = False Then
            sql = "Update VELTENIX_App_Config Set RV_PV_Approval='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.RV_PV_Approval = "1"
        Else
            sql = "Update VELTENIX_App_Config Set RV_PV_Approval='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.RV_PV_Approval = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("RV_PV_Approval " & Result & " !")
    End Sub

    ''' <summary>
    ''' Saves the label text box into License.Barcode_Label. The value goes in as a parameter, so
    ''' quotes or other SQL characters in the text are stored as typed. An empty text box stores an
    ''' empty string.
    ''' </summary>
    Private Sub B_Barcode_Label_Click(sender As Object, e As EventArgs) Handles B_Barcode_Label.Click
        sql = "Update License 
            Set Barcode_Label=@Barcode_Label  "

        cmd = New SqlCommand(sql, con)
        ' AddWithValue infers the parameter type from the .NET String, so the value is sent as
        ' Unicode text regardless of the column's declared type.
        cmd.Parameters.AddWithValue("@Barcode_Label", T_Barcode_Label.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Reached only when ExecuteNonQuery did not throw, so Frm_Main keeps its old value after a
        ' failed write.
        My.Forms.Frm_Main.Barcode_Label = T_Barcode_Label.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub


    ''' <summary>
    ''' Same save pattern as B_Barcode_Label, writing License.Barcode_Label_Stone and
    ''' Frm_Main.Barcode_Label_Stone.
    ''' </summary>
    Private Sub B_Barcode_Label_Stone_Click(sender As Object, e As EventArgs) Handles B_Barcode_Label_Stone.Click
        sql = "Update License 
            Set Barcode_Label_Stone=@Barcode_Label_Stone  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode_Label_Stone", T_Barcode_Label_Stone.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.Barcode_Label_Stone = T_Barcode_Label_Stone.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Same save pattern, writing License.Barcode_Label_Diamond and Frm_Main.Barcode_Label_Diamond.
    ''' </summary>
    Private Sub B_Barcode_Label_Diamond_Click(sender As Object, e As EventArgs) Handles B_Barcode_Label_Diamond.Click
        sql = "Update License 
            Set Barcode_Label_Diamond=@Barcode_Label_Diamond  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode_Label_Diamond", T_Barcode_Label_Diamond.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.Barcode_Label_Diamond = T_Barcode_Label_Diamond.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Same save pattern, writing License.Barcode_Label_Diamond2 and
    ''' Frm_Main.Barcode_Label_Diamond2.
    ''' </summary>
    Private Sub B_Barcode_Label_Diamond2_Click(sender As Object, e As EventArgs) Handles B_Barcode_Label_Diamond2.Click
        sql = "Update License 
            Set Barcode_Label_Diamond2=@Barcode_Label_Diamond2  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode_Label_Diamond2", T_Barcode_Label_Diamond2.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.Barcode_Label_Diamond2 = T_Barcode_Label_Diamond2.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Same save pattern, writing License.Barcode_Label_Production and
    ''' Frm_Main.Barcode_Label_Production.
    ''' </summary>
    Private Sub B_Barcode_Label_Production_Click(sender As Object, e As EventArgs) Handles B_Barcode_Label_Production.Click
        sql = "Update License 
            Set Barcode_Label_Production=@Barcode_Label_Production  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode_Label_Production", T_Barcode_Label_Production.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.Barcode_Label_Production = T_Barcode_Label_Production.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Stores the directory text as typed into License.Production_Order_Directory. Nothing here
    ''' checks that the path exists or ends with a separator.
    ''' </summary>
    Private Sub B_Production_Order_Directory_Click(sender As Object, e As EventArgs) Handles B_Production_Order_Directory.Click
        sql = "Update License 
            Set Production_Order_Directory=@Production_Order_Directory  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Production_Order_Directory", T_Production_Order_Directory.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.Production_Order_Directory = T_Production_Order_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Same directory save, writing License.PO_Directory and Frm_Main.PO_Directory. No path check
    ''' is made.
    ''' </summary>
    Private Sub B_PO_Directory_Click(sender As Object, e As EventArgs) Handles B_PO_Directory.Click
        sql = "Update License 
            Set PO_Directory=@PO_Directory  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_Directory", T_PO_Directory.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.PO_Directory = T_PO_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Same directory save, writing License.Stones_Directory and Frm_Main.Stones_Directory.
    ''' </summary>
    Private Sub B_Stones_Directory_Click(sender As Object, e As EventArgs) Handles B_Stones_Directory.Click
        sql = "Update License 
            Set Stones_Directory=@Stones_Directory  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Stones_Directory", T_Stones_Directory.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.Stones_Directory = T_Stones_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Same directory save, writing License.Monture_Directory and Frm_Main.Monture_Directory.
    ''' </summary>
    Private Sub B_Monture_Directory_Click(sender As Object, e As EventArgs) Handles B_Monture_Directory.Click
        sql = "Update License 
            Set Monture_Directory=@Monture_Directory  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Monture_Directory", T_Monture_Directory.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.Monture_Directory = T_Monture_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Same directory save, writing License.Stock_Directory and Frm_Main.Stock_Directory.
    ''' </summary>
    Private Sub B_Stock_Directory_Click(sender As Object, e As EventArgs) Handles B_Stock_Directory.Click
        sql = "Update License 
            Set Stock_Directory=@Stock_Directory  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Stock_Directory", T_Stock_Directory.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.Stock_Directory = T_Stock_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub TG_Secondary_Currency_Feature_Load(sender As Object, e As EventArgs) Handles TG_Secondary_Currency_Feature.Load

    End Sub

    ''' <summary>
    ''' Same flag flip as the other toggles, writing Inventory_Validation. Like RV_PV_Approval,
    ''' Frm_Main is updated before the UPDATE executes.
    ''' </summary>
    Private Sub TG_Inventory_Validation_Click(sender As Object, e As EventArgs) Handles TG_Inventory_Validation.Click
        If TG_Inventory_Validation.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Inventory_Validation='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Inventory_Validation = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Inventory_Validation='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Inventory_Validation = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Inventory_Validation " & Result & " !")
    End Sub

    Private Sub TG_Split_Charges_Load(sender As Object, e As EventArgs) Handles TG_Split_Charges.Load

    End Sub

    ''' <summary>
    ''' Flag flip for Daily_Summary_Transactions. Frm_Main is set before the write, as in the
    ''' RV_PV_Approval toggle.
    ''' </summary>
    Private Sub TG_Daily_Summary_Transactions_Click(sender As Object, e As EventArgs) Handles TG_Daily_Summary_Transactions.Click
        If TG_Daily_Summary_Transactions.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Daily_Summary_Transactions='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Daily_Summary_Transactions = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Daily_Summary_Transactions='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Daily_Summary_Transactions = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Daily_Summary_Transactions " & Result & " !")
    End Sub


    ''' <summary>
    ''' Writes to the app config table, not License. The Frm_Main field is named Config_LDF even
    ''' though the column is LDF.
    ''' </summary>
    Private Sub B_LDF_Click(sender As Object, e As EventArgs) Handles B_LDF.Click
        sql = "Update VELTENIX_App_Config 
            Set LDF=@LDF  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@LDF", T_LDF.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.Config_LDF = T_LDF.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Writes the app config column Source and mirrors it into Frm_Main.Config_Source.
    ''' </summary>
    Private Sub B_Source_Click(sender As Object, e As EventArgs) Handles B_Source.Click
        sql = "Update VELTENIX_App_Config 
            Set Source=@Source  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Source", T_Source.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.Config_Source = T_Source.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Writes the app config column USB_Drive. The text is stored as typed, without any check that
    ''' the drive exists.
    ''' </summary>
    Private Sub B_USB_Drive_Click(sender As Object, e As EventArgs) Handles B_USB_Drive.Click
        sql = "Update VELTENIX_App_Config 
            Set USB_Drive=@USB_Drive  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@USB_Drive", T_USB_Drive.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.USB_Drive = T_USB_Drive.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Writes the app config column MDF and mirrors it into Frm_Main.Config_MDF.
    ''' </summary>
    Private Sub B_MDF_Click(sender As Object, e As EventArgs) Handles B_MDF.Click
        sql = "Update VELTENIX_App_Config 
            Set MDF=@MDF  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@MDF", T_MDF.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.Config_MDF = T_MDF.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Writes the app config column Google_Drive. The value is only a stored string, and no drive
    ''' access happens here.
    ''' </summary>
    Private Sub B_Google_Drive_Click(sender As Object, e As EventArgs) Handles B_Google_Drive.Click
        sql = "Update VELTENIX_App_Config 
            Set Google_Drive=@Google_Drive  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Google_Drive", T_Google_Drive.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.Google_Drive = T_Google_Drive.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub TG_Repair_Auto_Supp_Gold_Calc_Load(sender As Object, e As EventArgs) Handles TG_Repair_Auto_Supp_Gold_Calc.Load

    End Sub

    ''' <summary>
    ''' Same directory save pattern against License, writing Repair_Order_Directory and
    ''' Frm_Main.Repair_Order_Directory.
    ''' </summary>
    Private Sub B_Repair_Order_Directory_Click(sender As Object, e As EventArgs) Handles B_Repair_Order_Directory.Click
        sql = "Update License 
            Set Repair_Order_Directory=@Repair_Order_Directory  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Repair_Order_Directory", T_Repair_Order_Directory.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        My.Forms.Frm_Main.Repair_Order_Directory = T_Repair_Order_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub TG_Diamond_PO_Stones_Tag_Show_Prefix_Load(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stones_Tag_Show_Prefix.Load

    End Sub

    ''' <summary>
    ''' Flag flip for Inventory_Warehouses, with Frm_Main updated before the write as in the other
    ''' late toggles.
    ''' </summary>
    Private Sub TG_Inventory_Warehouses_Click(sender As Object, e As EventArgs) Handles TG_Inventory_Warehouses.Click
        If TG_Inventory_Warehouses.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Inventory_Warehouses='1'"
            Result = "Enabled"
            My.Forms.Frm_Main.Inventory_Warehouses = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Inventory_Warehouses='0'"
            Result = "Disabled"
            My.Forms.Frm_Main.Inventory_Warehouses = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Inventory_Warehouses " & Result & " !")
    End Sub

    ''' <summary>
    ''' Builds a list of visible UI text by creating one instance of every Form subclass in this
    ''' assembly through its parameterless constructor. It then walks each form's control tree with
    ''' an explicit stack instead of recursion. Creating a form runs its constructor, including
    ''' designer setup, so a form whose constructor throws or needs arguments stops the whole run.
    ''' </summary>
    Private Sub Button56_Click_1(sender As Object, e As EventArgs) Handles Button56.Click
        ' Get the executing assembly (this assembly)
        Dim asm As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()

        ' List to hold control text
        Dim controlTexts As New List(Of String)()

        ' Loop through all types in the assembly
        For Each t As System.Type In asm.GetTypes()
            ' Check if the type is a Form
            If t.IsSubclassOf(GetType(Form)) Then
                ' Create an instance of the form type
                Dim frm As Form = CType(Activator.CreateInstance(t), Form)

                ' Stack for controls to process recursively
                Dim controlsToProcess As New Stack(Of Control.ControlCollection)()
                ' The form's top-level collection seeds the stack. Each Pop handles one
                ' collection, and child collections are pushed as they are found.
                controlsToProcess.Push(frm.Controls)

                ' Process the form's controls recursively
                Do While controlsToProcess.Count > 0
                    ' The stack pops last-pushed collections first, so texts are written
                    ' depth-first in reverse discovery order, not in on-screen order.
                    Dim ctrlCollection As Control.ControlCollection = controlsToProcess.Pop()

                    ' Loop through the controls in the form
                    For Each ctrl As Control In ctrlCollection
                        ' Controls with Nothing or empty Text are skipped, so only captioned
                        ' controls add entries.
                        If Not String.IsNullOrEmpty(ctrl.Text) Then
                            ' Add the control's text to the list
                            controlTexts.Add(ctrl.Text)
                        End If

                        ' Handle TabControl
                        If TypeOf ctrl Is TabControl Then
                            ' Tab page captions are read from TabPages, and each page's own
                            ' controls are queued for the same walk.
                            Dim tabCtrl As TabControl = CType(ctrl, TabControl)
                            ' Loop through each TabPage in TabControl
                            For Each page As TabPage In tabCtrl.TabPages
                                If Not String.IsNullOrEmpty(page.Text) Then
                                    controlTexts.Add(page.Text)
                                End If
                                ' Push TabPage controls to the stack
                                controlsToProcess.Push(page.Controls)
                            Next
                        End If

                        ' Handle MenuStrip
                        If TypeOf ctrl Is MenuStrip Then
                            ' Only top-level menu items and their first level of DropDownItems are
                            ' read. Deeper submenus are not descended.
                            Dim menuStripCtrl As MenuStrip = CType(ctrl, MenuStrip)
                            ' Loop through each MenuItem in the MenuStrip
                            For Each topItem As ToolStripItem In menuStripCtrl.Items
                                ' Separators are written as the literal "Separator", and other
                                ' ToolStripItem kinds such as text boxes or combos are ignored.
                                If TypeOf topItem Is ToolStripMenuItem Then
                                    controlTexts.Add(topItem.Text)

                                    ' Process DropDownItems
                                    Dim dropDownItem As ToolStripMenuItem = CType(topItem, ToolStripMenuItem)
                                    ' Nested dropdown items are filtered to ToolStripMenuItem, so
                                    ' separators inside dropdowns add nothing.
                                    For Each subItem As ToolStripItem In dropDownItem.DropDownItems
                                        If TypeOf subItem Is ToolStripMenuItem Then
                                            controlTexts.Add(subItem.Text)
                                        End If
                                    Next
                                ElseIf TypeOf topItem Is ToolStripSeparator Then
                                    controlTexts.Add("Separator")
                                End If
                            Next
                        End If

                        ' Handle ContextMenuStrip
                        If TypeOf ctrl Is ContextMenuStrip Then
                            ' Context menu entries are read one level deep, with separators
                            ' written as "Context Separator".
                            Dim ctxMenu As ContextMenuStrip = CType(ctrl, ContextMenuStrip)
                            ' Loop through each MenuItem in the ContextMenuStrip
                            For Each contextItem As ToolStripItem In ctxMenu.Items
                                If TypeOf contextItem Is ToolStripMenuItem Then
                                    controlTexts.Add(contextItem.Text)
                                ElseIf TypeOf contextItem Is ToolStripSeparator Then
                                    controlTexts.Add("Context Separator")
                                End If
                            Next
                        End If

                        ' Push child controls to the stack for processing
                        If ctrl.HasChildren Then
                            ' Any control with children, including panels and group boxes, has its
                            ' Controls queued so their captions are reached.
                            controlsToProcess.Push(ctrl.Controls)
                        End If
                    Next
                Loop
                ' Each throwaway form is disposed once its tree is read, so forms are never shown
                ' and their handles are released.
                frm.Dispose()
            End If
        Next

        ' Write the collected control texts to a file
        Dim filePath As String = "C:\Backoffice\Control_texts1.txt"
        ' WriteAllLines replaces any existing file and throws if the target folder is missing.
        IO.File.WriteAllLines(filePath, controlTexts)

    End Sub

    ''' <summary>
    ''' Shrinks stored inventory photos. It loads the ID and image bytes of every non-deleted row
    ''' whose image is over 200 KB, re-encodes each as JPEG through
    ''' Cls_Other_Functions.ResizeAndPadImageWithCompression, and writes the result back by ID. Rows
    ''' that fail are counted and reported at the end.
    ''' </summary>
    Private Sub Button60_Click(sender As Object, e As EventArgs) Handles Button60.Click
        sql = " SELECT        ID,  Image_DB
            FROM  Inventory where delete_Flag='0' 
           and  (DATALENGTH(image_DB) / 1024.0) > 200
            order by id asc "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT = New DataTable()
        con.Open()
        ' Worked threshold: DATALENGTH returns bytes, so 250,000 bytes is about 244.1 KB and
        ' qualifies, while exactly 204,800 bytes gives 200.0 and is left out.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        Dim ID1 As String
        Dim i As Integer = 0
        Dim failedRows As Integer = 0
        Do While i < DT.Rows.Count

            ' The ID is taken from column 0 as a string and later sent as NVarChar in the WHERE
            ' clause.
            ID1 = CStr(DT.Rows(i).ItemArray(0))

            ' The previous background image is kept so it can be disposed after it is replaced,
            ' which stops each loop pass from holding a bitmap.
            Dim oldImage As Image = PB_Gallery1.BackgroundImage
            Try
                ' The WHERE clause requires a length over 200 KB, which excludes NULL images, so
                ' this cast always receives a byte array.
                Dim MyByte1 As Byte() = DT.Rows(i)("Image_DB")
                Dim M01 As New IO.MemoryStream(MyByte1)
                ' Image.FromStream ties the image to its stream, so a detached Bitmap copy is made
                ' before the stream image is disposed by the Using block.
                Using streamImage As Image = Image.FromStream(M01)
                    PB_Gallery1.BackgroundImage = New Bitmap(streamImage)
                End Using
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                M01.Dispose()
            Catch ex As Exception
                PB_Gallery1.BackgroundImage = Nothing
            End Try
            ' Runs after both success and failure, since the old image has already been replaced
            ' either way.
            If oldImage IsNot Nothing Then oldImage.Dispose()

            sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where ID=@ID  "

            ' A fresh MemoryStream per row keeps one row's JPEG bytes from mixing with another's.
            Dim ms As IO.MemoryStream = New IO.MemoryStream()
            Try

                ' The decoded photo reaches this line only through PB_Gallery1. When decoding
                ' failed above, BackgroundImage is Nothing, New Bitmap throws, and the Catch
                ' skips the update, so that row keeps its original bytes.
                Dim bmp As Bitmap = New Bitmap(PB_Gallery1.BackgroundImage)
                ' The numeric arguments are passed unchanged to the shared helper, which decides
                ' the output size and compression.
                Dim newImage As Image = Cls_Other_Functions.ResizeAndPadImageWithCompression(bmp, 1, 500)

                ' The re-encoded image is always saved as JPEG, whatever format the row held
                ' before.
                newImage.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                newImage.Dispose()
                bmp.Dispose()

                con.Open()
                cmd = New SqlCommand(sql, con)
                ' The ID parameter is typed NVarChar to match the string taken from the DataTable.
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = ID1
                ' SqlDbType.Image sends the whole byte array as one binary value, replacing the
                ' old image completely.
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray()
                cmd.ExecuteNonQuery()
                con.Close()
            Catch
                ' The connection is closed only if this row's Open succeeded, so the next row can
                ' open it again.
                If con.State = ConnectionState.Open Then con.Close()
                ' Any failure here, from a missing image to a failed UPDATE, is counted the same
                ' way, without recording which ID failed.
                failedRows += 1
            End Try

            ms.Flush()
            ms.Dispose()
            i += 1
        Loop
        ' Example: 40 rows selected and 3 failures gives "Completed, rows not updated: 3". Zero
        ' failures gives the success message.
        If failedRows > 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Completed, rows not updated: " & failedRows)
        Else
            Cls_Other_Functions.LocalizedMsgBox("Completed Successfully")
        End If
    End Sub

    ''' <summary>
    ''' Scans every .vb file under a fixed folder for MsgBox calls whose first argument is a string
    ''' literal. It writes each match's text and title to MsgBoxStrings.txt in that same folder,
    ''' returning False if the folder is missing or the write fails and True otherwise.
    ''' </summary>
    Public Shared Function Export() As Boolean
        ' Define the path to the source directory containing the project files
        Dim sourceDirectory As String = "C:\DevWork\Clients\Projects\BrimeLia\Version 6.0\VELTENIX V6.0.8.5\SyriLix"

        ' Check if the source directory exists
        If Not Directory.Exists(sourceDirectory) Then
            Cls_Other_Functions.LocalizedMsgBox("Source directory not found: " & sourceDirectory)
            Return False
        End If

        ' Get all VB files in the source directory and its subdirectories
        Dim vbFiles As String() = Directory.GetFiles(sourceDirectory, "*.vb", SearchOption.AllDirectories)

        ' Create a list to store messages for MsgBox
        Dim messageList As New System.Text.StringBuilder()

        ' Regular expression pattern to match MsgBox text
        Dim pattern As String = "MsgBox\(""([^""]*)""(?:,\s*vb.?,\s*""([^""]*)""|\s,""\s*([^""]*)""|\s$)?"

        ' Process each file to find MsgBox text
        For Each vbFile As String In vbFiles

            ' Each file is read in full, so matches may span line breaks wherever the pattern's
            ' character classes allow.
            Dim fileContent As String = My.Computer.FileSystem.ReadAllText(vbFile)
            ' Find all matches of the pattern in the file content
            Dim matches As MatchCollection = Regex.Matches(fileContent, pattern)

            ' Add messages to the list
            For Each foundMatch As Match In matches
                ' The pattern is not anchored, so it also matches the tail of
                ' LocalizedMsgBox("...") calls. Only the literal text without quotes lands in
                ' group 1.
                Dim message As String = foundMatch.Groups(1).Value
                ' Group 2 is filled only by the first optional alternative. Text caught by the
                ' second alternative goes to group 3, which is not read, so Title is written empty
                ' in that case and whenever the optional part did not match.
                Dim msgTitle As String = foundMatch.Groups(2).Value
                messageList.AppendLine("Message: " & message)
                messageList.AppendLine("Title: " & msgTitle)
                messageList.AppendLine()
            Next
        Next

        ' Write messages to a text file
        Dim outputFile As String = Path.Combine(sourceDirectory, "MsgBoxStrings.txt")
        Try
            ' WriteAllText overwrites any earlier export at the same path.
            File.WriteAllText(outputFile, messageList.ToString())
            Cls_Other_Functions.LocalizedMsgBox("MsgBox messages and titles have been exported to: " & outputFile)
            Return True
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox("Error exporting MsgBox messages: " & ex.Message)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Builds a message inventory from the same source folder in three passes per file. The first
    ''' collects literal string assignments, the second finds MsgBox and LocalizedMsgBox calls and
    ''' resolves variable arguments from those assignments, and a final loop over all files appends
    ''' every literal given to Msg. Everything is written to ExtractedMessagesMSGBX.txt in the
    ''' source folder.
    ''' </summary>
    Private Sub Button61_Click(sender As Object, e As EventArgs) Handles Button61.Click
        ' Define the path to the source directory containing the project files
        Dim sourceDirectory As String = "C:\DevWork\Clients\Projects\BrimeLia\Version 6.0\VELTENIX V6.0.8.5\SyriLix\"

        ' Check if the source directory exists
        If Not Directory.Exists(sourceDirectory) Then
            Cls_Other_Functions.LocalizedMsgBox("Source directory not found: " & sourceDirectory)
            Exit Sub
        End If

        ' Get all VB files in the source directory and its subdirectories
        Dim vbFiles As String() = Directory.GetFiles(sourceDirectory, "*.vb", SearchOption.AllDirectories)

        ' Create a list to store messages for MsgBox
        Dim messageList As New System.Text.StringBuilder()

        ' Regular expression patterns to match MsgBox and LocalizedMsgBox calls
        Dim pattern As String = "(MsgBox|Cls_Other_Functions\.LocalizedMsgBox)\(\s*(\w+|""[^""]*"")\s*(?:,\s*[^,]*)?(?:,\s*""[^""]*"")?\s*\)"
        ' The pattern also matches equality tests such as If Result = "Enabled", because VB uses =
        ' for both comparison and assignment.
        Dim assignmentPattern As String = "(\w+)\s*=\s*""([^""]*)"""

        ' Process each file to find MsgBox and LocalizedMsgBox calls
        For Each vbFile As String In vbFiles

            Dim fileContent As String = My.Computer.FileSystem.ReadAllText(vbFile)
            ' The lookup is per file, so a variable assigned in one file is never used to resolve
            ' a call in another.
            Dim assignments As New Dictionary(Of String, String)()
            Dim matches As MatchCollection = Regex.Matches(fileContent, assignmentPattern)

            ' Collect all variable assignments
            For Each foundMatch As Match In matches
                Dim variableName As String = foundMatch.Groups(1).Value
                Dim variableValue As String = foundMatch.Groups(2).Value
                ' The first assignment found in a file wins. Example: with Msg = "Saved" followed
                ' later by Msg = "Deleted", every MsgBox(Msg) in that file reports "Saved".
                If Not assignments.ContainsKey(variableName) Then
                    assignments.Add(variableName, variableValue)
                End If
            Next

            ' Find all matches of the pattern in the file content
            matches = Regex.Matches(fileContent, pattern)

            ' Add messages to the list
            For Each foundMatch As Match In matches
                ' At a qualified call, the longer alternative matches first because it starts
                ' earlier in the text, so it is reported as Cls_Other_Functions.LocalizedMsgBox.
                ' An unqualified LocalizedMsgBox( call is reported as MsgBox.
                Dim functionName As String = foundMatch.Groups(1).Value
                ' Group 2 is either one identifier or a literal that keeps its quotes. Arguments
                ' built with & or from a function call do not match the pattern and are skipped.
                Dim message As String = foundMatch.Groups(2).Value

                ' Check if the message is a variable and replace with its assigned value
                If assignments.ContainsKey(message) Then
                    ' Only bare identifiers present in this file's lookup are replaced. Unknown
                    ' names are written as the name itself.
                    message = assignments(message)
                End If

                ' Each call produces a labelled pair of lines followed by a blank line, unlike the
                ' unlabelled Msg lines appended later.
                messageList.AppendLine("Function: " & functionName)
                messageList.AppendLine("Message: " & message)
                messageList.AppendLine()
            Next
        Next
        ' Check if the source directory exists
        If Not Directory.Exists(sourceDirectory) Then
            Cls_Other_Functions.LocalizedMsgBox("Source directory not found: " & sourceDirectory)
            Exit Sub
        End If

        ' Define the regular expression patterns to match the errors
        Dim notExpressionPattern As String = "\bMsg\s*=\s*""([^""]*)"""

        ' Iterate through each file and extract the specific Msg assignments
        For Each vbFile As String In vbFiles

            ' Every file is read a second time. The Msg literals from this pass are appended after
            ' all call entries from every file.
            Dim fileContent As String = My.Computer.FileSystem.ReadAllText(vbFile)

            ' Find all matches of the general pattern in the file content
            Dim matches As MatchCollection = Regex.Matches(fileContent, notExpressionPattern)

            ' Extract the specific messages
            For Each foundMatch As Match In matches
                ' \b keeps names like ErrMsg from matching, but any word ending in Msg before =
                ' still fails the boundary, and only quoted literals are captured.
                Dim message As String = foundMatch.Groups(1).Value
                messageList.AppendLine(message)
            Next
        Next
        ' Write messages to a text file
        Dim outputFile2 As String = Path.Combine(sourceDirectory, "ExtractedMessagesMSGBX.txt")
        Try
            ' The output goes into the scanned source folder and replaces any earlier file of the
            ' same name.
            File.WriteAllText(outputFile2, messageList.ToString())
            Cls_Other_Functions.LocalizedMsgBox("Messages have been successfully extracted and saved to: " & outputFile2)
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox("Error exporting messages: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Collects every literal assigned to a name Title across the source tree and writes one per
    ''' line to ExtractedMessagesMSGBXTitle.txt in C:\Backoffice.
    ''' </summary>
    Private Sub Button62_Click(sender As Object, e As EventArgs) Handles Button62.Click
        ' Define the path to the source directory containing the .vb files
        Dim sourceDirectory As String = "C:\DevWork\Clients\Projects\BrimeLia\Version 6.0\VELTENIX V6.0.8.5\SyriLix\"

        ' Check if the source directory exists
        If Not Directory.Exists(sourceDirectory) Then
            Cls_Other_Functions.LocalizedMsgBox("Source directory not found: " & sourceDirectory)
            Exit Sub
        End If

        ' Get all VB files in the source directory and its subdirectories
        Dim vbFiles As String() = Directory.GetFiles(sourceDirectory, "*.vb", SearchOption.AllDirectories)

        ' Create a StringBuilder to store the messages
        Dim messageList As New System.Text.StringBuilder()

        ' Check if the source directory exists
        If Not Directory.Exists(sourceDirectory) Then
            Cls_Other_Functions.LocalizedMsgBox("Source directory not found: " & sourceDirectory)
            Exit Sub
        End If

        ' Define the regular expression pattern to match the Title assignments
        Dim titlePattern As String = "\bTitle\s*=\s*""([^""]*)"""

        ' Iterate through each .vb file in the source directory
        For Each vbFile As String In vbFiles

            ' Matches are appended in file enumeration order, and repeated titles are written each
            ' time they occur.
            Dim fileContent As String = My.Computer.FileSystem.ReadAllText(vbFile)

            ' Find all matches of the Title pattern in the file content
            Dim matches As MatchCollection = Regex.Matches(fileContent, titlePattern)

            ' Extract the specific Title messages
            For Each foundMatch As Match In matches
                ' Only the quoted text is kept, so an empty literal adds a blank line.
                Dim message As String = foundMatch.Groups(1).Value
                messageList.AppendLine(message)
            Next
        Next

        ' Write the extracted messages to a text file
        Dim outputFile As String = Path.Combine("C:\Backoffice\", "ExtractedMessagesMSGBXTitle.txt")
        Try
            ' Writing fails and is reported through the Catch when C:\Backoffice does not exist.
            File.WriteAllText(outputFile, messageList.ToString())
            Cls_Other_Functions.LocalizedMsgBox("Messages have been successfully extracted and saved to: " & outputFile)
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox("Error exporting messages: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes a fixed source folder and output path to
    ''' Cls_Reconcile_Missing_Translation.ExtractAllControlsAndMessages, which does all the work.
    ''' This handler adds no checks of its own.
    ''' </summary>
    Private Sub Button63_Click(sender As Object, e As EventArgs) Handles Button63.Click
        ' Define source directory and output file
        Dim folderBrowserDialog As New FolderBrowserDialog

        ' This folder differs from the one used by the other scan buttons on this form, so the two
        ' sets of tools read different source trees.
        Dim sourceDirectory As String = "C:\DevWork\Clients\Projects\BrimeLia\Version 6.1\VELTENIX V6.1.6.3\SyriLix\"
        Dim outputFile As String = "C:\Backoffice\AllControls.txt"

        ' Call the method
        Cls_Reconcile_Missing_Translation.ExtractAllControlsAndMessages(sourceDirectory, outputFile)


    End Sub

    ''' <summary>
    ''' Hands a resource file and a text list to Cls_Reconcile_Missing_Translation.CompareFiles,
    ''' along with the path for its output.
    ''' </summary>
    Private Sub Button64_Click(sender As Object, e As EventArgs) Handles Button64.Click
        Dim file1 As String = "C:\DevWork\Clients\Projects\BrimeLia\Version 6.1\VELTENIX V6.1.6.3\SyriLix\RS_SwitchLanguage.resx"
        ' This is the same path Button63 passes as its output file, so that handler's run supplies
        ' this input.
        Dim file2 As String = "C:\Backoffice\AllControls.txt"
        Dim missingControlsFile As String = "C:\Backoffice\MissingControls.txt"
        ' Call the method
        Cls_Reconcile_Missing_Translation.CompareFiles(file1, file2, missingControlsFile)

    End Sub


End Class
