' Code-behind for an inventory production form, covering five jobs. It looks up the selected
' category's ID and the selected item group's margin and discount defaults, filters key presses in
' the filter, search and wholesale price boxes, and blocks closing while stone details are
' pending. It also runs a rubber-band crop on the main gallery image and shows or hides fields
' according to flags held on Frm_Main. The lookups share the form-level sql, cmd, adp and con
' fields, opening con only around each fill. The crop handlers share isCropMode, isDragging,
' startPoint and cropRect. They expect B_CROP first, then a drag with the mouse, and then
' B_Save_Crop or B_Cancel_Crop.
Imports System.IO
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports QRCoder
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports DevExpress.XtraBars.Docking2010.Customization
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports DevExpress.XtraPrinting
Imports BCrypt.Net
Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

#Region "Items Creation"

    ''' <summary>
    ''' Resolves the typed or selected category into CT_ID by loading the matching active
    ''' Setup_Category row into the hidden DG_Temp grid and reading its first cell.
    ''' </summary>
    Private Sub CB_Category_TextChanged(sender As Object, e As EventArgs) Handles CB_Category.TextChanged
        Try
            sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT1)
            con.Close()
            DG_Temp.DataSource = DT1
            ' Column 0 is ID because the query selects ID before Prefix. When no row matches,
            ' reading cell (0,0) throws, so control passes to the Catch.
            CT_ID = DG_Temp.Item(0, 0).Value.ToString
        Catch
            ' Any failure, including a category name that matches no active row (such as a partly
            ' typed one), leaves CT_ID empty rather than holding the previous category's ID.
            CT_ID = ""
        End Try

    End Sub

    Private Sub PB_Gallery2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB_Gallery2.DoubleClick
        ' Any Images_Location setting other than "DB" opens Directory through the shell, and a
        ' failure to start it is silently ignored. With "DB" the enlarge popup is used instead.
        If Frm_Main.Images_Location <> "DB" Then
            Try
                Process.Start(Directory)
            Catch

            End Try
        Else
            ' The receiver tag is set before Show so the popup has it when it loads. Show is
            ' modeless, so this form stays usable behind the popup.
            Frm_Popup_Enlarge_Image.receiver = "Diamond Maintenance2"
            Frm_Popup_Enlarge_Image.Show()
        End If
    End Sub

    ''Supressing The key Press
    Private Sub T_Filter_Barcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Filter_Barcode.KeyPress
        ' Character code 39 is the single quote, so apostrophes never reach the barcode filter
        ' box. Every other key is allowed through.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Enter runs the add-multiple action directly with Nothing for sender and e, so that
        ' handler must not depend on either argument. Enter itself is not marked handled here.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Add_Multiple_Barcode_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub T_Filter_External_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Filter_External.KeyPress
        ' Same apostrophe rule as the barcode filter: code 39 is swallowed and every other key
        ' passes.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

        ' The external-reference filter shares the barcode filter's add action, so Enter in either
        ' box adds items through the same path.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Add_Multiple_Barcode_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub L_Search_By_Stone_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_Search_By_Stone.DoubleClick
        ' Opened modeless, so the stone search popup can stay open beside this form.
        Frm_Popup_Search_By_Stone.Show()
    End Sub

    Private Sub T_S_External_Ref_Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_S_External_Ref_Number.KeyPress
        ' Enter starts the search, again with Nothing arguments. The key is not filtered, so any
        ' character may be typed into this box.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub Frm_Operations_Inventory_Maintenance_Production_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' While Check_Stones_Other_Details is "1" the form refuses to close and tells the user
        ' why. Any other value, including empty, lets it close.
        If Check_Stones_Other_Details = "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Stones and Other Details Contains Items", MsgBoxStyle.Information, "")
            e.Cancel = True
        End If
    End Sub

    Private Sub T_P_Margin_Profit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T_P_Margin_Profit.KeyDown
    End Sub

    ''' <summary>
    ''' An empty group text skips the lookup. Text that matches no active item group, such as a
    ''' name part way through typing, changes nothing.
    ''' </summary>
    Private Sub CB_Group_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Group.TextChanged
        If CB_Group.Text <> "" Then
            sql = "select Margin_Profit,Allowed_Discount from setup_item_group where item_group=@ItemGroup and delete_flag='0'"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ItemGroup", CB_Group.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT2)
            con.Close()
            ' With no matching group the sub returns before any field or flag is touched, so
            ' earlier margin and discount values stay as they were.
            If DT2.Rows.Count = 0 Then Exit Sub
            ' The group's single Margin_Profit value seeds both the retail and the wholesale
            ' margin boxes. Allowed_Discount becomes the default discount.
            T_P_Margin_Profit.Text = DT2.Rows(0)("Margin_Profit").ToString
            T_P_Margin_Profit_WS.Text = DT2.Rows(0)("Margin_Profit").ToString
            T_Default_Discount.Text = DT2.Rows(0)("Allowed_Discount").ToString
            ' The flag is set to "1" before the two margin handlers are called directly, so both
            ' recalculations run with it set.
            Margin_Text_Change = "1"
            T_P_Margin_Profit_TextChanged(Nothing, Nothing)
            T_P_Margin_Profit_WS_TextChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_P_Selling_Price_WS_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_P_Selling_Price_WS.KeyPress
        ' Only digits, backspace (code 8) and the period (code 46) get through. Char.IsNumber also
        ' accepts non-ASCII numeric characters.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            ' Typing in the wholesale selling price sets the flag to "0". Typing in the wholesale
            ' margin box sets it to "1", so the flag records which of the two the user last
            ' edited.
            Margin_WS_Text_Change = "0"
            If e.KeyChar = "." Then
                ' A second decimal point is rejected when the text already has one, so "12.5"
                ' cannot become "12.5.".
                If T_P_Selling_Price_WS.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_P_Margin_Profit_WS_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_P_Margin_Profit_WS.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            ' Same key filter as the wholesale selling price, but this box marks the margin as the
            ' value the user is driving.
            Margin_WS_Text_Change = "1"
            If e.KeyChar = "." Then
                If T_P_Margin_Profit_WS.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If
    End Sub

    Private Sub PB_Gallery1_MouseDown(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseDown
        ' A drag starts only when an image is loaded and B_CROP has switched on crop mode. Clicks
        ' outside crop mode are ignored.
        If PB_Gallery1.BackgroundImage IsNot Nothing AndAlso isCropMode Then
            isDragging = True
            startPoint = e.Location
            ' The selection starts with zero size at the press point, so Paint draws nothing until
            ' the mouse moves.
            cropRect = New Rectangle(e.Location, New Size(0, 0))
        End If
    End Sub

    Private Sub PB_Gallery1_MouseUp(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseUp
        ' Dragging stops on any mouse-up, even outside crop mode. cropRect keeps its last size for
        ' B_Save_Crop.
        isDragging = False
    End Sub

    Private Sub PB_Gallery1_MouseMove(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseMove
        If isDragging AndAlso isCropMode Then
            ' Width and height come from the offset from the start point. Pressing at (10,20) and
            ' moving to (60,50) gives (10,20,50,30), while dragging up or left gives negative
            ' sizes.
            Dim width As Integer = e.X - startPoint.X
            Dim height As Integer = e.Y - startPoint.Y
            cropRect = New Rectangle(startPoint.X, startPoint.Y, width, height)
            ' Refresh forces a repaint, so the Paint handler redraws the red outline at every
            ' mouse step.
            PB_Gallery1.Refresh()
        End If
    End Sub

    Private Sub PB_Gallery1_Paint(sender As Object, e As PaintEventArgs) Handles PB_Gallery1.Paint
        ' The outline is drawn only for a positive width and height, so up-left drags show nothing
        ' and cannot be saved.
        If cropRect.Width > 0 AndAlso cropRect.Height > 0 AndAlso isCropMode Then
            Using pen As New Pen(Color.Red, 2)
                e.Graphics.DrawRectangle(pen, cropRect)
            End Using
        End If
    End Sub

    Private Sub B_CROP_Click(sender As Object, e As EventArgs) Handles B_CROP.Click
        ' Entering crop mode needs a loaded image. Any earlier selection is cleared so it is not
        ' painted or saved again.
        If PB_Gallery1.BackgroundImage IsNot Nothing Then
            isCropMode = True
            cropRect = Rectangle.Empty 'reset the rectangle.
            PB_Gallery1.Refresh()
        End If
    End Sub

    Private Sub B_Save_Crop_Click(sender As Object, e As EventArgs) Handles B_Save_Crop.Click
        ' Saving needs an image and a selection with positive width and height. Otherwise nothing
        ' changes and crop mode stays on.
        If PB_Gallery1.BackgroundImage IsNot Nothing AndAlso cropRect.Width > 0 AndAlso cropRect.Height > 0 Then
            Dim pictureBitmap As Bitmap = CType(PB_Gallery1.BackgroundImage, Bitmap)

            ' compute the scaling factor
            Dim scaleX As Double = pictureBitmap.Width / PB_Gallery1.Width
            ' Control pixels are mapped to image pixels. For example, a 1200x800 image in a 300x200
            ' box gives a scale of 4, so a selection of (10,20,50,30) becomes (40,80,200,120). Under
            ' Zoom the letterbox offset is removed first and the larger ratio serves both axes.
            Dim scaleY As Double = pictureBitmap.Height / PB_Gallery1.Height
            Dim offsetX As Double = 0
            Dim offsetY As Double = 0
            ' Under Zoom the image is scaled by the larger ratio and centred. A 1200x600 image in
            ' a 300x200 client gives ratios 4 and 3, so the scale is 4 and the image shows
            ' 300x150. That makes offsetX 0 and offsetY 25, and the selection (10,45,50,30) maps
            ' to (40,80,200,120).
            If PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom Then
                scaleX = Math.Max(pictureBitmap.Width / PB_Gallery1.ClientSize.Width, pictureBitmap.Height / PB_Gallery1.ClientSize.Height)
                scaleY = scaleX
                ' Each offset is half the unused client space on its axis, which is the letterbox
                ' band that the selection's X and Y must be shifted past.
                offsetX = (PB_Gallery1.ClientSize.Width - pictureBitmap.Width / scaleX) / 2
                offsetY = (PB_Gallery1.ClientSize.Height - pictureBitmap.Height / scaleY) / 2
            End If

            ' scale the cropping rectangle to match the actual size of the image
            Dim scaledCrop As Rectangle = New Rectangle(
            CInt((cropRect.X - offsetX) * scaleX),
            CInt((cropRect.Y - offsetY) * scaleY),
            CInt(cropRect.Width * scaleX),
            CInt(cropRect.Height * scaleY)
            )

            ' draw the picture bitmap onto the new picture bitmap
            Dim newPictureBitmap As New Bitmap(scaledCrop.Width, scaledCrop.Height)
            ' DrawImage copies only the scaledCrop region of the source, stretched to fill the new
            ' bitmap. The bitmap is already that region's size, so no resizing takes place.
            Using g As Graphics = Graphics.FromImage(newPictureBitmap)
                g.DrawImage(pictureBitmap,
                       New Rectangle(0, 0, newPictureBitmap.Width, newPictureBitmap.Height),
                       scaledCrop,
                       GraphicsUnit.Pixel)
            End Using

            ' update the picture box with the new picture bitmap
            PB_Gallery1.BackgroundImage = newPictureBitmap
            ' The cropped image is shown under Zoom, so a second crop on it takes the Zoom branch
            ' of the mapping above.
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            ' Crop mode ends and the selection is cleared, so the next crop must start again from
            ' B_CROP.
            isCropMode = False
            cropRect = Rectangle.Empty
            PB_Gallery1.Refresh()
        End If
    End Sub

    Private Sub B_Cancel_Crop_Click(sender As Object, e As EventArgs) Handles B_Cancel_Crop.Click
        ' reset to original image and exit crop mode
        If originalImage IsNot Nothing Then
            ' A new Bitmap is built from originalImage, so later crops work on a copy and
            ' originalImage itself stays as it was.
            PB_Gallery1.BackgroundImage = New Bitmap(originalImage)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        End If
        ' Crop mode is left even when there is no original image to restore, so the buttons never
        ' leave the form stuck in crop mode.
        isCropMode = False
        cropRect = Rectangle.Empty
        PB_Gallery1.Refresh()
    End Sub

    ''' <summary>
    ''' Shows or hides each configurable field from its Frm_Main flag. Exactly "1" makes the field
    ''' and its label visible, and any other value, empty included, hides both. Each field's input
    ''' and its caption always change together.
    ''' </summary>
    Public Sub Load_Controls()
        If Frm_Main.Gold_Ounce_Control = "1" Then
            T_Gold_Ounce.Visible = True
            Label54.Visible = True
        Else
            T_Gold_Ounce.Visible = False
            Label54.Visible = False
        End If
        If Frm_Main.Ref_Number_Control = "1" Then
            T_Barcode.Visible = True
            Label2.Visible = True
        Else
            T_Barcode.Visible = False
            Label2.Visible = False
        End If
        If Frm_Main.Category_Control = "1" Then
            CB_Category.Visible = True
            Label1.Visible = True
        Else
            CB_Category.Visible = False
            Label1.Visible = False
        End If
        If Frm_Main.Qty_Control = "1" Then
            T_QTY.Visible = True
            Label11.Visible = True
        Else
            T_QTY.Visible = False
            Label11.Visible = False
        End If
        If Frm_Main.Description_Control = "1" Then
            T_Description.Visible = True
            Label13.Visible = True
        Else
            T_Description.Visible = False
            Label13.Visible = False
        End If
        If Frm_Main.Color_Control = "1" Then
            CB_COLOR.Visible = True
            Label52.Visible = True
        Else
            CB_COLOR.Visible = False
            Label52.Visible = False
        End If
        If Frm_Main.Size_Control = "1" Then
            T_Size.Visible = True
            Label42.Visible = True
        Else
            T_Size.Visible = False
            Label42.Visible = False
        End If
        If Frm_Main.Collection_Control = "1" Then
            CB_Collection.Visible = True
            Label45.Visible = True
        Else
            CB_Collection.Visible = False
            Label45.Visible = False
        End If
        If Frm_Main.Location_Control = "1" Then
            CB_LOCATION.Visible = True
            Label69.Visible = True
        Else
            CB_LOCATION.Visible = False
            Label69.Visible = False
        End If
        If Frm_Main.Item_Group_Control = "1" Then
            CB_Group.Visible = True
            Label76.Visible = True
        Else
            CB_Group.Visible = False
            Label76.Visible = False
        End If
        If Frm_Main.Origin_Control = "1" Then
            CB_Origin.Visible = True
            Label70.Visible = True
        Else
            CB_Origin.Visible = False
            Label70.Visible = False
        End If
        If Frm_Main.Brand_Control = "1" Then
            CB_Brand.Visible = True
            Label73.Visible = True
        Else
            CB_Brand.Visible = False
            Label73.Visible = False
        End If
        If Frm_Main.Loss_Percentage_A_Control = "1" Then
            T_Loss.Visible = True
            Label15.Visible = True
        Else
            T_Loss.Visible = False
            Label15.Visible = False
        End If
        If Frm_Main.External_Reference_Control = "1" Then
            T_External_Ref_Number.Visible = True
            Label31.Visible = True
        Else
            T_External_Ref_Number.Visible = False
            Label31.Visible = False
        End If
        If Frm_Main.External_URL_Control = "1" Then
            T_External_URL.Visible = True
            Label30.Visible = True
        Else
            T_External_URL.Visible = False
            Label30.Visible = False
        End If
        If Frm_Main.Remarks_Control = "1" Then
            T_Remarks.Visible = True
            Label29.Visible = True
        Else
            T_Remarks.Visible = False
            Label29.Visible = False
        End If
        If Frm_Main.Tagged_Weight_A_Control = "1" Then
            T_Tagged_Weight_Gold.Visible = True
            Label14.Visible = True
        Else
            T_Tagged_Weight_Gold.Visible = False
            Label14.Visible = False
        End If
        If Frm_Main.Tagged_Weight_B_Control = "1" Then
            T_Tagged_Weight_Gold2.Visible = True
            L_Tagged_Weight_Gold2.Visible = True
        Else
            T_Tagged_Weight_Gold2.Visible = False
            L_Tagged_Weight_Gold2.Visible = False
        End If
        If Frm_Main.Equivalent_Gold_18K_Control = "1" Then
            T_Total_Weight.Visible = True
            Label6.Visible = True
        Else
            T_Total_Weight.Visible = False
            Label6.Visible = False
        End If
        If Frm_Main.Cost_Raw_Material_Control = "1" Then
            T_Cost_Raw_Material.Visible = True
            Label60.Visible = True
        Else
            T_Cost_Raw_Material.Visible = False
            Label60.Visible = False
        End If
        If Frm_Main.Stones_Control = "1" Then
            T_P_Total_Diamond_Stones.Visible = True
            Label46.Visible = True
        Else
            T_P_Total_Diamond_Stones.Visible = False
            Label46.Visible = False
        End If
        If Frm_Main.Polish_Control = "1" Then
            T_P_Polish.Visible = True
            Label51.Visible = True
        Else
            T_P_Polish.Visible = False
            Label51.Visible = False
        End If
        If Frm_Main.Settings_Control = "1" Then
            T_P_Settings.Visible = True
            Label49.Visible = True
        Else
            T_P_Settings.Visible = False
            Label49.Visible = False
        End If
        ' One flag controls three pairs of fields together: overall cost, overall selling and the
        ' production loss field with their labels.
        If Frm_Main.Overall_Cost_Control = "1" Then
            T_P_Overall_Cost.Visible = True
            Label72.Visible = True
            T_P_Overall_Selling.Visible = True
            Label43.Visible = True
            T_LOSS_PROD_A.Visible = True
            L_LOSS_PROD_A.Visible = True
        Else
            T_P_Overall_Cost.Visible = False
            Label72.Visible = False
            T_P_Overall_Selling.Visible = False
            Label43.Visible = False
            T_LOSS_PROD_A.Visible = False
            L_LOSS_PROD_A.Visible = False
        End If
        If Frm_Main.Labor_Control = "1" Then
            T_P_Total_Labor.Visible = True
            Label48.Visible = True
        Else
            T_P_Total_Labor.Visible = False
            Label48.Visible = False
        End If
        If Frm_Main.Other1_Control = "1" Then
            T_P_Other1.Visible = True
            L_O1.Visible = True
        Else
            T_P_Other1.Visible = False
            L_O1.Visible = False
        End If
        If Frm_Main.Other2_Control = "1" Then
            T_P_Other2.Visible = True
            L_O2.Visible = True
        Else
            T_P_Other2.Visible = False
            L_O2.Visible = False
        End If
        If Frm_Main.Other3_Control = "1" Then
            T_P_Other3.Visible = True
            L_O3.Visible = True
        Else
            T_P_Other3.Visible = False
            L_O3.Visible = False
        End If
        If Frm_Main.Other4_Control = "1" Then
            T_P_Other4.Visible = True
            L_O4.Visible = True
        Else
            T_P_Other4.Visible = False
            L_O4.Visible = False
        End If
        If Frm_Main.Other5_Control = "1" Then
            T_P_Other5.Visible = True
            L_O5.Visible = True
        Else
            T_P_Other5.Visible = False
            L_O5.Visible = False
        End If
        If Frm_Main.Other6_Control = "1" Then
            T_P_Other6.Visible = True
            L_O6.Visible = True
        Else
            T_P_Other6.Visible = False
            L_O6.Visible = False
        End If
        If Frm_Main.Other7_Control = "1" Then
            T_P_Other7.Visible = True
            L_O7.Visible = True
        Else
            T_P_Other7.Visible = False
            L_O7.Visible = False
        End If
        If Frm_Main.Shopify_Icon_Control = "1" Then
            PB_Shopify.Visible = True
        Else
            PB_Shopify.Visible = False
        End If
        ' The gallery image and every capture, upload and crop button share one flag, so crop
        ' controls are never shown without the image they act on.
        If Frm_Main.Image1_Control = "1" Then
            PB_Gallery1.Visible = True
            BP_Capture_Image.Visible = True
            BP_Upload_Image.Visible = True
            B_CROP.Visible = True
            B_Cancel_Crop.Visible = True
            B_Save_Crop.Visible = True
        Else
            PB_Gallery1.Visible = False
            BP_Capture_Image.Visible = False
            BP_Upload_Image.Visible = False
            B_CROP.Visible = False
            B_Cancel_Crop.Visible = False
            B_Save_Crop.Visible = False
        End If
        ' The technical image flag toggles the whole Panel2 container, so everything inside it is
        ' hidden or shown as one.
        If Frm_Main.Technical_Image_Control = "1" Then
            Panel2.Visible = True
        Else
            Panel2.Visible = False
        End If
        If Frm_Main.Margin_Percentage_Inc_Control = "1" Then
            T_COST_MARGING_PERCENTAGE_INCREASE.Visible = True
            L_Margin_Increase.Visible = True
        Else
            T_COST_MARGING_PERCENTAGE_INCREASE.Visible = False
            L_Margin_Increase.Visible = False
        End If

        If Frm_Main.Default_Disc_Control = "1" Then
            T_Default_Discount.Visible = True
            L_Default_Discount.Visible = True
        Else
            T_Default_Discount.Visible = False
            L_Default_Discount.Visible = False
        End If
        If Frm_Main.Appraisal_Valuation_Details_Control = "1" Then
            T_Appraisal_Details.Visible = True
            Label64.Visible = True
        Else
            T_Appraisal_Details.Visible = False
            Label64.Visible = False
        End If
        If Frm_Main.Purpose_For_Valuation_Remarks_Control = "1" Then
            T_Appraisal_Remarks.Visible = True
            Label63.Visible = True
        Else
            T_Appraisal_Remarks.Visible = False
            Label63.Visible = False
        End If
        ' The totals and the fixed-price, detail, label and print options below have no caption
        ' label of their own, so each flag toggles a single control.
        If Frm_Main.Total_Carats_Control = "1" Then
            L_Total_Carats.Visible = True
        Else
            L_Total_Carats.Visible = False
        End If
        If Frm_Main.Stones_Selling_Control = "1" Then
            L_Stones_Selling.Visible = True
        Else
            L_Stones_Selling.Visible = False
        End If
        If Frm_Main.Total_Stones_Control = "1" Then
            L_Total_Stones.Visible = True
        Else
            L_Total_Stones.Visible = False
        End If
        If Frm_Main.T_Selling_Control = "1" Then
            L_Total_Selling.Visible = True
        Else
            L_Total_Selling.Visible = False
        End If
        If Frm_Main.Fixed_Cost_Price_Control = "1" Then
            CB_Fixed_Cost_Price.Visible = True
        Else
            CB_Fixed_Cost_Price.Visible = False
        End If
        If Frm_Main.Fixed_Selling_Price_Control = "1" Then
            CB_Fixed_Selling_Price.Visible = True
        Else
            CB_Fixed_Selling_Price.Visible = False
        End If
        If Frm_Main.Stone_Other_Details_Control = "1" Then
            B_Stone_Details.Visible = True
        Else
            B_Stone_Details.Visible = False
        End If
        If Frm_Main.Gold_Control = "1" Then
            B_Gold_Details.Visible = True
        Else
            B_Gold_Details.Visible = False
        End If
        If Frm_Main.Hide_Weight_Gold_On_Label_Control = "1" Then
            CB_Hide_Weight.Visible = True
        Else
            CB_Hide_Weight.Visible = False
        End If
        If Frm_Main.Hide_Price_On_Label_Control = "1" Then
            CB_Hide_Price_On_Label.Visible = True
        Else
            CB_Hide_Price_On_Label.Visible = False
        End If
        If Frm_Main.Label_Template2_Control = "1" Then
            CB_Label2.Visible = True
        Else
            CB_Label2.Visible = False
        End If
        If Frm_Main.Print_Data_Sheet_Control = "1" Then
            B_PRINT_ITEM_DETAILS.Visible = True
        Else
            B_PRINT_ITEM_DETAILS.Visible = False
        End If
        ' Stock type is the last flag handled. Like the other fields, the combo and its caption
        ' label are toggled together.
        If Frm_Main.stock_type_Control = "1" Then
            CB_Stock_Type.Visible = True
            Label9.Visible = True
        Else
            CB_Stock_Type.Visible = False
            Label9.Visible = False
        End If
    End Sub

#End Region

End Class
