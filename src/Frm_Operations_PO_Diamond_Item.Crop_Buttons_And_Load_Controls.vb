' Crops the images in two gallery picture boxes and shows or hides the form's input fields
' according to settings read from Frm_Main. Each Save handler converts the selection rectangle
' cropRect from control pixels to source-image pixels, copies that region into a new bitmap, and
' puts it back into the same picture box. Each Cancel handler puts a fresh copy of originalImage
' back into its box. Both galleries share the class-level cropRect, isCropMode and originalImage
' fields, so a Save needs a selection with positive width and height already stored in cropRect.
' Load_Controls pairs each Frm_Main flag with one or more controls and sets their Visible property
' from that flag.
Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits Form

#Region "Crop"
#Region "Crop 1"
    ''' <summary>
    ''' Does nothing unless the box has an image and cropRect has a positive width and height, so a
    ''' click made before any selection is drawn leaves the image and crop state untouched.
    ''' </summary>
    Private Sub B_Save_Crop_Click(sender As Object, e As EventArgs) Handles B_Save_Crop.Click
        If PB_Gallery1.BackgroundImage IsNot Nothing AndAlso cropRect.Width > 0 AndAlso cropRect.Height > 0 Then
            ' CType needs the background to actually be a Bitmap; any other Image subtype makes
            ' the cast throw InvalidCastException.
            Dim originalBmp As Bitmap = CType(PB_Gallery1.BackgroundImage, Bitmap)

            ' Calculate the scale between the original image and the PictureBox
            Dim scaleX As Double = CDbl(originalBmp.Width) / PB_Gallery1.Width
            ' Outside Zoom layout each axis keeps its own ratio, which maps the control onto the
            ' whole image as if the image were stretched to fill the control.
            Dim scaleY As Double = CDbl(originalBmp.Height) / PB_Gallery1.Height
            Dim offsetX As Double = 0
            Dim offsetY As Double = 0
            ' Zoom scales the image uniformly to fit, so the larger of the two ratios is the one
            ' that limited the fit. For example, a 2000x1000 image in a 500x500 box gives scaleX 4
            ' and scaleY 2, so both become 4 and the image shows as 500x250.
            If PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom Then
                scaleX = Math.Max(scaleX, scaleY)
                scaleY = scaleX
                ' The unused space is split evenly on both sides. In the example, offsetX = (500 -
                ' 2000/4)/2 = 0 and offsetY = (500 - 1000/4)/2 = 125, which is the empty band
                ' above and below the picture.
                offsetX = (PB_Gallery1.Width - originalBmp.Width / scaleX) / 2
                offsetY = (PB_Gallery1.Height - originalBmp.Height / scaleY) / 2
            End If

            ' Map cropRect from UI pixels to original image pixels
            Dim adjustedRect As New Rectangle(
                CInt((cropRect.X - offsetX) * scaleX),
                CInt((cropRect.Y - offsetY) * scaleY),
                CInt(cropRect.Width * scaleX),
                CInt(cropRect.Height * scaleY)
            )

            ' Create the cropped bitmap
            Dim croppedBmp As New Bitmap(adjustedRect.Width, adjustedRect.Height)
            ' The selection is shifted by the offsets and then scaled, with CInt rounding each
            ' value. In the example, a selection at (100, 200) sized 50x40 maps to (400, 300)
            ' sized 200x160 in source pixels.
            Using g As Graphics = Graphics.FromImage(croppedBmp)
                ' The destination rectangle is the same size as adjustedRect, so the chosen region
                ' is copied pixel for pixel with no resampling.
                g.DrawImage(originalBmp, New Rectangle(0, 0, croppedBmp.Width, croppedBmp.Height), adjustedRect, GraphicsUnit.Pixel)
            End Using

            ' Set cropped image in the PictureBox
            PB_Gallery1.BackgroundImage = croppedBmp
            ' The replaced bitmap is disposed unless it is the object held in originalImage, which
            ' keeps that reference usable for Cancel. Both Cancel handlers put a new copy into the
            ' box, so a restored or earlier-cropped image is freed here once it is swapped out.
            If Not Object.ReferenceEquals(originalBmp, originalImage) Then originalBmp.Dispose()
            ' Forcing Zoom means any later crop on this box takes the uniform-scale branch above.
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            ' isCropMode and cropRect are shared by both galleries, so clearing them here also
            ' ends any pending selection on PB_Gallery2.
            isCropMode = False
            cropRect = Rectangle.Empty
            ' Refresh repaints the control immediately with the new image and the emptied
            ' cropRect.
            PB_Gallery1.Refresh()
        End If
    End Sub
#End Region

#Region "Crop 2"
    ''' <summary>
    ''' Uses the same mapping as the first Save handler but on PB_Gallery2, so any change to the
    ''' scale, offset or disposal steps has to be made in both handlers. It also checks the shared
    ''' cropRect, so a selection stored while working on the other gallery passes this size check
    ''' too.
    ''' </summary>
    Private Sub B_Save_Crop2_Click(sender As Object, e As EventArgs) Handles B_Save_Crop2.Click
        If PB_Gallery2.BackgroundImage IsNot Nothing AndAlso cropRect.Width > 0 AndAlso cropRect.Height > 0 Then
            Dim originalBmp As Bitmap = CType(PB_Gallery2.BackgroundImage, Bitmap)

            ' Calculate the scale between the original image and the PictureBox
            Dim scaleX As Double = CDbl(originalBmp.Width) / PB_Gallery2.Width
            Dim scaleY As Double = CDbl(originalBmp.Height) / PB_Gallery2.Height
            Dim offsetX As Double = 0
            Dim offsetY As Double = 0
            ' Same Zoom case as gallery 1: the larger ratio is used on both axes, and the offsets
            ' centre the scaled image in PB_Gallery2.
            If PB_Gallery2.BackgroundImageLayout = ImageLayout.Zoom Then
                scaleX = Math.Max(scaleX, scaleY)
                scaleY = scaleX
                ' The offsets are in control pixels and are subtracted before scaling. A selection
                ' that starts inside the empty band gets a source coordinate below zero.
                offsetX = (PB_Gallery2.Width - originalBmp.Width / scaleX) / 2
                offsetY = (PB_Gallery2.Height - originalBmp.Height / scaleY) / 2
            End If

            ' Map cropRect from UI pixels to original image pixels
            Dim adjustedRect As New Rectangle(
                CInt((cropRect.X - offsetX) * scaleX),
                CInt((cropRect.Y - offsetY) * scaleY),
                CInt(cropRect.Width * scaleX),
                CInt(cropRect.Height * scaleY)
            )

            ' Create the cropped bitmap
            Dim croppedBmp As New Bitmap(adjustedRect.Width, adjustedRect.Height)
            Using g As Graphics = Graphics.FromImage(croppedBmp)
                g.DrawImage(originalBmp, New Rectangle(0, 0, croppedBmp.Width, croppedBmp.Height), adjustedRect, GraphicsUnit.Pixel)
            End Using

            ' Set cropped image in the PictureBox
            PB_Gallery2.BackgroundImage = croppedBmp
            ' The same rule as gallery 1 applies: only a bitmap that is not originalImage is
            ' disposed, so Cancel can still copy from it afterwards.
            If Not Object.ReferenceEquals(originalBmp, originalImage) Then originalBmp.Dispose()
            PB_Gallery2.BackgroundImageLayout = ImageLayout.Zoom
            ' Resetting the shared crop state ends selection mode for both galleries at once.
            isCropMode = False
            cropRect = Rectangle.Empty
            PB_Gallery2.Refresh()
        End If
    End Sub
#End Region

#Region "Cancel Crop 1"
    ''' <summary>
    ''' Returns gallery 1 to the image stored in originalImage and leaves crop mode. If
    ''' originalImage is Nothing, the current image stays as it is and only the crop state is
    ''' cleared.
    ''' </summary>
    Private Sub B_Cancel_Crop_Click(sender As Object, e As EventArgs) Handles B_Cancel_Crop.Click
        ' Restore original image if available
        If originalImage IsNot Nothing Then
            ' A new Bitmap copy is assigned rather than originalImage itself, so the box never
            ' holds that object. This is what allows the Save handlers to dispose whatever image
            ' the box held before.
            PB_Gallery1.BackgroundImage = New Bitmap(originalImage)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        End If

        ' Exit crop mode
        isCropMode = False
        ' Clearing cropRect makes a following Save click a no-op until a new selection is made.
        cropRect = Rectangle.Empty
        PB_Gallery1.Refresh() ' Clear selection rectangle if any
    End Sub
#End Region

#Region "Cancel Crop 2"
    ''' <summary>
    ''' Restores PB_Gallery2 from the same originalImage field that gallery 1 uses, so both
    ''' galleries fall back to one shared source image.
    ''' </summary>
    Private Sub B_Cancel_Crop2_Click(sender As Object, e As EventArgs) Handles B_Cancel_Crop2.Click
        ' Restore original image if available
        If originalImage IsNot Nothing Then
            ' A separate copy again keeps originalImage out of the box, so disposal in the Save
            ' handler never reaches it.
            PB_Gallery2.BackgroundImage = New Bitmap(originalImage)
            PB_Gallery2.BackgroundImageLayout = ImageLayout.Zoom
        End If

        ' Exit crop mode
        isCropMode = False
        ' Clearing the shared cropRect and isCropMode here also affects gallery 1.
        cropRect = Rectangle.Empty
        PB_Gallery2.Refresh() ' Clear selection rectangle if any
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Sets the Visible property of the form's fields from string flags on Frm_Main. A control is
    ''' shown only when its flag equals "1"; any other value, Nothing included, hides it. Most flags
    ''' drive an input together with its caption label, so the two appear and disappear as a pair.
    ''' Each block sets both branches explicitly, so calling this again after the flags change
    ''' brings the form up to date.
    ''' </summary>
    Sub Load_Controls()

#Region "Controls"

        ' Each If/Else pair could be written as Visible = (flag = "1"). Either way, both controls
        ' in the pair must stay in the same branch so the label never shows without its field.
        If Frm_Main.Gold_Ounce_Control = "1" Then
            T_GOLD_OUNCE.Visible = True
            L_GOLD_OUNCE.Visible = True
        Else
            T_GOLD_OUNCE.Visible = False
            L_GOLD_OUNCE.Visible = False
        End If

        ' Per-gram 18K price field and its label follow the same show-when-"1" rule.
        If Frm_Main.Price_Per_Gram_18K_Control = "1" Then
            T_Price_Per_Gram_18K.Visible = True
            L_Price_Per_Gram_18K.Visible = True
        Else
            T_Price_Per_Gram_18K.Visible = False
            L_Price_Per_Gram_18K.Visible = False
        End If

        If Frm_Main.Ref_Number_Control = "1" Then
            T_Ref_Number.Visible = True
            L_Reference.Visible = True
        Else
            T_Ref_Number.Visible = False
            L_Reference.Visible = False
        End If

        If Frm_Main.Category_Control = "1" Then
            CB_Category.Visible = True
            L_CATEGORY.Visible = True
        Else
            CB_Category.Visible = False
            L_CATEGORY.Visible = False
        End If

        If Frm_Main.Qty_Control = "1" Then
            T_Qty.Visible = True
            L_Qty.Visible = True

        Else
            T_Qty.Visible = False
            L_Qty.Visible = False
        End If

        If Frm_Main.Description_Control = "1" Then
            T_Description.Visible = True
            L_Description.Visible = True
        Else
            T_Description.Visible = False
            L_Description.Visible = False
        End If

        If Frm_Main.Color_Control = "1" Then
            CB_COLOR.Visible = True
            L_Color.Visible = True
        Else
            CB_COLOR.Visible = False
            L_Color.Visible = False
        End If

        If Frm_Main.Size_Control = "1" Then
            CB_SIZE.Visible = True
            L_Size.Visible = True
        Else
            CB_SIZE.Visible = False
            L_Size.Visible = False
        End If

        If Frm_Main.Collection_Control = "1" Then
            CB_Collection.Visible = True
            L_COLLECTION.Visible = True
        Else
            CB_Collection.Visible = False
            L_COLLECTION.Visible = False
        End If

        If Frm_Main.Location_Control = "1" Then
            CB_LOCATION.Visible = True
            L_Location.Visible = True
        Else
            CB_LOCATION.Visible = False
            L_Location.Visible = False
        End If

        If Frm_Main.Item_Group_Control = "1" Then
            CB_Group.Visible = True
            L_Group.Visible = True
        Else
            CB_Group.Visible = False
            L_Group.Visible = False
        End If

        If Frm_Main.Origin_Control = "1" Then
            CB_Origin.Visible = True
            L_ORIGIN.Visible = True
        Else
            CB_Origin.Visible = False
            L_ORIGIN.Visible = False
        End If

        If Frm_Main.Brand_Control = "1" Then
            CB_Brand.Visible = True
            L_Brand.Visible = True
        Else
            CB_Brand.Visible = False
            L_Brand.Visible = False
        End If

        ' The A-suffixed loss and labour cost and selling fields each have their own flag, so they
        ' can be shown or hidden independently.
        If Frm_Main.Loss_Percentage_A_Control = "1" Then
            T_Loss_Percentage_A.Visible = True
            L_Loss_Percentage_A.Visible = True
        Else
            T_Loss_Percentage_A.Visible = False
            L_Loss_Percentage_A.Visible = False
        End If

        If Frm_Main.Labor_Gram_A_Cost_Control = "1" Then
            T_Labor_Gram_A.Visible = True
            L_C_LABOR_G_A.Visible = True
        Else
            T_Labor_Gram_A.Visible = False
            L_C_LABOR_G_A.Visible = False
        End If

        If Frm_Main.Labor_Gram_A_Selling_Control = "1" Then
            T_Labor_Gram_A_Selling.Visible = True
            L_Labor_Gram_A_Selling.Visible = True
        Else
            T_Labor_Gram_A_Selling.Visible = False
            L_Labor_Gram_A_Selling.Visible = False
        End If

        If Frm_Main.External_Reference_Control = "1" Then
            T_External_Ref_Number.Visible = True
            L_External_Ref_Number.Visible = True
        Else
            T_External_Ref_Number.Visible = False
            L_External_Ref_Number.Visible = False
        End If

        If Frm_Main.External_URL_Control = "1" Then
            T_External_URL.Visible = True
            L_External_URL.Visible = True
        Else
            T_External_URL.Visible = False
            L_External_URL.Visible = False
        End If

        If Frm_Main.Remarks_Control = "1" Then
            T_Remarks.Visible = True
            L_Remarks.Visible = True
        Else
            T_Remarks.Visible = False
            L_Remarks.Visible = False
        End If

        ' The tagged weight A and B fields are controlled separately, so one can be visible while
        ' the other is hidden.
        If Frm_Main.Tagged_Weight_A_Control = "1" Then
            T_Tagged_Weight_A.Visible = True
            L_Tagged_Weight_A.Visible = True
        Else
            T_Tagged_Weight_A.Visible = False
            L_Tagged_Weight_A.Visible = False
        End If

        If Frm_Main.Tagged_Weight_B_Control = "1" Then
            T_Tagged_Weight_B.Visible = True
            L_Tagged_Weight_B.Visible = True
        Else
            T_Tagged_Weight_B.Visible = False
            L_Tagged_Weight_B.Visible = False
        End If

        ' The three metal-equivalent fields for gold 18K, silver 952 and platinum each follow
        ' their own flag.
        If Frm_Main.Equivalent_Gold_18K_Control = "1" Then
            T_P_Equivalent_Gold_18K.Visible = True
            L_P_Equivalent_Gold_18K.Visible = True
        Else
            T_P_Equivalent_Gold_18K.Visible = False
            L_P_Equivalent_Gold_18K.Visible = False
        End If

        If Frm_Main.Equivalent_Silver_952_Control = "1" Then
            T_P_Equivalent_Silver_952.Visible = True
            L_P_Equivalent_Silver_952.Visible = True
        Else
            T_P_Equivalent_Silver_952.Visible = False
            L_P_Equivalent_Silver_952.Visible = False
        End If

        If Frm_Main.Equivalent_Platinum_Control = "1" Then
            T_P_Equivalent_Platinum.Visible = True
            L_P_Equivalent_Platinum.Visible = True
        Else
            T_P_Equivalent_Platinum.Visible = False
            L_P_Equivalent_Platinum.Visible = False
        End If

        If Frm_Main.Cost_Raw_Material_Control = "1" Then
            T_Cost_Raw_Material.Visible = True
            L_Cost_Raw_Material.Visible = True
        Else
            T_Cost_Raw_Material.Visible = False
            L_Cost_Raw_Material.Visible = False
        End If

        If Frm_Main.Stones_Control = "1" Then
            T_P_Total_Diamond_Stones.Visible = True
            L_STONES.Visible = True
        Else
            T_P_Total_Diamond_Stones.Visible = False
            L_STONES.Visible = False
        End If

        If Frm_Main.Polish_Control = "1" Then
            T_P_Polish.Visible = True
            L_POLISH.Visible = True
        Else
            T_P_Polish.Visible = False
            L_POLISH.Visible = False
        End If

        If Frm_Main.Settings_Control = "1" Then
            T_P_Settings.Visible = True
            L_SETTINGS.Visible = True
        Else
            T_P_Settings.Visible = False
            L_SETTINGS.Visible = False
        End If

        ' The Overall_Cost flag drives T_P_Overall_Cost together with Label72, which serves as its
        ' caption here.
        If Frm_Main.Overall_Cost_Control = "1" Then
            T_P_Overall_Cost.Visible = True
            Label72.Visible = True
        Else
            T_P_Overall_Cost.Visible = False
            Label72.Visible = False
        End If

        If Frm_Main.Labor_Control = "1" Then
            T_P_Total_Labor.Visible = True
            L_LABOR.Visible = True
        Else
            T_P_Total_Labor.Visible = False
            L_LABOR.Visible = False
        End If

        ' The seven Other fields T_P_Other1 to T_P_Other7 map one to one onto the flags
        ' Other1_Control to Other7_Control, each paired with labels L_O1 to L_O7.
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

        ' This flag controls only the PB_Shopify picture box, with no companion label.
        If Frm_Main.Shopify_Icon_Control = "1" Then
            PB_Shopify.Visible = True
        Else
            PB_Shopify.Visible = False
        End If

        ' Image1_Control shows or hides the whole Panel8 container, and with it every control
        ' placed inside that panel.
        If Frm_Main.Image1_Control = "1" Then
            Panel8.Visible = True
        Else
            Panel8.Visible = False
        End If

        ' Technical_Image_Control toggles Panel1 as a unit in the same way.
        If Frm_Main.Technical_Image_Control = "1" Then
            Panel1.Visible = True
        Else
            Panel1.Visible = False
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
            L_Appraisal.Visible = True
        Else
            T_Appraisal_Details.Visible = False
            L_Appraisal.Visible = False
        End If

        If Frm_Main.Purpose_For_Valuation_Remarks_Control = "1" Then
            T_Appraisal_Remarks.Visible = True
            L_Appraisal_Remarks.Visible = True
        Else
            T_Appraisal_Remarks.Visible = False
            L_Appraisal_Remarks.Visible = False
        End If

        ' From here several flags drive only a label, with no input box, for example the total
        ' carats, stones selling, labour selling and overall selling values.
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

        If Frm_Main.Labor_Selling_Control = "1" Then
            L_LABOR_SELLING.Visible = True
        Else
            L_LABOR_SELLING.Visible = False
        End If

        If Frm_Main.Overall_Selling_Control = "1" Then
            L_OVERALL_SELLING.Visible = True
        Else
            L_OVERALL_SELLING.Visible = False
        End If

        ' Total cost is one of the pairs that hides a text box together with its label.
        If Frm_Main.Total_Cost_Control = "1" Then
            T_Total_Cost.Visible = True
            L_TOTAL_COST.Visible = True
        Else
            T_Total_Cost.Visible = False
            L_TOTAL_COST.Visible = False
        End If

        If Frm_Main.Total_Stones_Control = "1" Then
            L_Total_Stones.Visible = True
        Else
            L_Total_Stones.Visible = False
        End If

        If Frm_Main.Total_Services_Control = "1" Then
            L_Total_Services.Visible = True
        Else
            L_Total_Services.Visible = False
        End If

        If Frm_Main.T_Selling_Control = "1" Then
            L_Total_Selling.Visible = True
        Else
            L_Total_Selling.Visible = False
        End If

        If Frm_Main.Total_Qty_Control = "1" Then
            T_Total_Qty.Visible = True
            L_Total_Qty.Visible = True
        Else
            T_Total_Qty.Visible = False
            L_Total_Qty.Visible = False
        End If

        ' The fixed-price and label-printing options are single check boxes, so each flag toggles
        ' one control.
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

        ' This one flag hides both the B_Stone_Details button and Panel3, so the two are always
        ' shown or hidden together.
        If Frm_Main.Stone_Other_Details_Control = "1" Then
            B_Stone_Details.Visible = True
            Panel3.Visible = True
        Else
            B_Stone_Details.Visible = False
            Panel3.Visible = False
        End If

        If Frm_Main.Gold_Control = "1" Then
            B_Gold_Details.Visible = True
        Else
            B_Gold_Details.Visible = False
        End If

        ' The label-option check boxes for hiding weight, hiding price, label template 2 and the
        ' data sheet each have their own flag.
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
            CB_Print_Data_Sheet.Visible = True
        Else
            CB_Print_Data_Sheet.Visible = False
        End If

        ' The stock type combo box and its label follow the stock_type_Control flag as a pair.
        If Frm_Main.stock_type_Control = "1" Then
            CB_Stock_Type_A.Visible = True
            L_Stock_Type_A.Visible = True
        Else
            CB_Stock_Type_A.Visible = False
            L_Stock_Type_A.Visible = False
        End If

        ' The last flag controls only the BP_Import_Item control.
        If Frm_Main.import_icon_Control = "1" Then
            BP_Import_Item.Visible = True
        Else
            BP_Import_Item.Visible = False
        End If

#End Region

    End Sub

End Class
