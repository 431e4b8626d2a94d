' Gives the gem maintenance form its shape preview, its price lookups and its in-place cropping of
' the gallery picture. Choosing a cut loads a matching picture from the Frm_Main.Gem_Shapes
' folder. Retrieve_Rappaport_Price and the category handler query the database through the shared
' sql, cmd, adp and con fields. The price boxes accept only digits, backspace and a period, and
' they set flags recording which price field was typed in last. Cropping runs in a fixed order:
' B_CROP enters crop mode, a mouse drag sets cropRect, and B_Save_Crop or B_Cancel_Crop ends the
' mode.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Inventory_Maintenance_Gems
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the picture path by case-sensitive exact match on the cut text, so any unlisted text
    ''' shows Other.png; for example "Round" gives Gem_Shapes + "Round.png".
    ''' </summary>
    Private Sub CB_Cut_TextChanged(sender As Object, e As EventArgs) Handles CB_Cut.TextChanged

        ' The folder value is reset on every change so an earlier file name is never left
        ' appended; it is joined without a separator, so it must already end with one.
        Shape_Directory = Frm_Main.Gem_Shapes
        If CB_Cut.Text = "Round" Then
            Shape_Directory += "Round.png"
        ElseIf CB_Cut.Text = "Princess" Then
            Shape_Directory += "Princess.png"
        ElseIf CB_Cut.Text = "Emerald" Then
            Shape_Directory += "Emerald.png"
        ElseIf CB_Cut.Text = "Asshcer Sq.Emerald" Then
            Shape_Directory += "Asscher_Sq_Emerald.png"
        ElseIf CB_Cut.Text = "Asscher" Then
            Shape_Directory += "Asscher.png"
        ElseIf CB_Cut.Text = "Radiant" Then
            Shape_Directory += "Radiant.png"
        ElseIf CB_Cut.Text = "Square Radiant" Then
            Shape_Directory += "Square_Radiant.png"
        ElseIf CB_Cut.Text = "Cushion(All)" Then
            Shape_Directory += "Cushion_ALL.png"
        ElseIf CB_Cut.Text = "Cushion Brilliant" Then
            Shape_Directory += "Cushion_Brilliant.png"
        ElseIf CB_Cut.Text = "Cushion Modified" Then
            Shape_Directory += "Cushion_Modified.png"
        ElseIf CB_Cut.Text = "Pear" Then
            Shape_Directory += "Pear.png"
        ElseIf CB_Cut.Text = "Oval" Then
            Shape_Directory += "Oval.png"
        ElseIf CB_Cut.Text = "Marquise" Then
            Shape_Directory += "Marquise.png"
        ElseIf CB_Cut.Text = "Heart" Then
            Shape_Directory += "Heart.png"
        ElseIf CB_Cut.Text = "Tapered Baguette" Then
            Shape_Directory += "Tapered_Baguette.png"
        ElseIf CB_Cut.Text = "Baguette" Then
            Shape_Directory += "Baguette.png"
        ElseIf CB_Cut.Text = "European Cut" Then
            Shape_Directory += "European_Cut.png"
        ElseIf CB_Cut.Text = "Old Miner" Then
            Shape_Directory += "Old_Miner.png"
        ElseIf CB_Cut.Text = "Star" Then
            Shape_Directory += "Star.png"
        ElseIf CB_Cut.Text = "Rose" Then
            Shape_Directory += "Rose.png"
        ElseIf CB_Cut.Text = "Half Moon" Then
            Shape_Directory += "Half_Moon.png"
        ElseIf CB_Cut.Text = "Square" Then
            Shape_Directory += "Square.png"
        ElseIf CB_Cut.Text = "Bullets" Then
            Shape_Directory += "Bullets.png"
        ElseIf CB_Cut.Text = "Tapered Bullet" Then
            Shape_Directory += "Tapered_Bullet.png"
        ElseIf CB_Cut.Text = "Trapezoid" Then
            Shape_Directory += "Trapezoid.png"
        ElseIf CB_Cut.Text = "Flanders" Then
            Shape_Directory += "Flanders.png"
        ElseIf CB_Cut.Text = "Briolette" Then
            Shape_Directory += "Briolette.png"
        ElseIf CB_Cut.Text = "Pentagonal" Then
            Shape_Directory += "Pentagonal.png"
        ElseIf CB_Cut.Text = "Hexagonal" Then
            Shape_Directory += "Hexagonal.png"
        ElseIf CB_Cut.Text = "Octagonal" Then
            Shape_Directory += "Octagonal.png"
        ElseIf CB_Cut.Text = "Triangular" Then
            Shape_Directory += "Triangular.png"
        ElseIf CB_Cut.Text = "Trilliant" Then
            Shape_Directory += "Trilliant.png"
        ElseIf CB_Cut.Text = "Calf" Then
            Shape_Directory += "Calf.png"
        ElseIf CB_Cut.Text = "Sheild" Then
            Shape_Directory += "Sheild.png"
        ElseIf CB_Cut.Text = "Lozenge" Then
            Shape_Directory += "Lozenge.png"
        ElseIf CB_Cut.Text = "Kite" Then
            Shape_Directory += "Kite.png"
        Else
            Shape_Directory += "Other.png"

        End If

        ' The old picture stays assigned until its replacement from Load_Image_Copy is in place
        ' and is only then disposed, so the box never paints a disposed image.
        Dim oldShape As Image = PB_Shape.BackgroundImage
        PB_Shape.BackgroundImage = Load_Image_Copy(Shape_Directory)
        If oldShape IsNot Nothing Then oldShape.Dispose()
        PB_Shape.BackgroundImageLayout = ImageLayout.Zoom

    End Sub
    ''' <summary>
    ''' Runs only when the automatic-retrieval setting is "1" and carat, cut, color, size and
    ''' clarity are all filled; otherwise it returns quietly. A size typed like ".5" is rewritten as
    ''' "0.5" before the query.
    ''' </summary>
    Public Sub Retrieve_Rappaport_Price()

        If Frm_Main.Retrieve_Rappaport_Price_Automatically = "1" Then
            If (T_Carat.Text <> "") And (CB_Cut.Text <> "") And (CB_Color.Text <> "") And (T_Stone_Size.Text <> "") And (CB_Clarity.Text <> "") Then
                Dim shape_v As String
                ' Any cut whose text contains "ROUND", in any case, is priced as round; every
                ' other cut uses the pear rows, so "Oval" is looked up as "pear".
                If CB_Cut.Text.ToUpper().Contains("ROUND") Then
                    shape_v = "round"
                Else
                    shape_v = "pear"
                End If

                ' Gems_Rappaport
                If T_Stone_Size.Text.StartsWith(".") Then T_Stone_Size.Text = "0" + T_Stone_Size.Text
                ' LC and FL are both looked up as "if"; other grades are only lowercased, so "VS1"
                ' becomes "vs1".
                Dim clarity_v As String = CB_Clarity.Text
                If (clarity_v = "LC") Or (clarity_v = "FL") Then
                    clarity_v = "if"
                Else
                    clarity_v = CB_Clarity.Text.ToLower()
                End If

                ' BETWEEN includes both ends, so a size equal to low_size or high_size matches its
                ' band; shape, color and clarity are compared in lowercase.
                sql = " Select caratprice from Gems_Rappaport where 1=1 
                   and shape=@shape and color=@color and clarity=@clarity 
                   and @size between low_size and high_size 


                "

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@shape", shape_v)
                cmd.Parameters.AddWithValue("@color", CB_Color.Text.ToLower())
                cmd.Parameters.AddWithValue("@clarity", clarity_v)
                cmd.Parameters.AddWithValue("@size", T_Stone_Size.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                ' The shared connection is open only around the fetch and closed in Finally; there
                ' is no Catch, so a database error reaches the caller.
                con.Open()
                Try
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                Finally
                    con.Close()
                End Try
                ' Only the first matching row is used; with no match the per-carat selling price
                ' keeps whatever it already held.
                If dt.Rows.Count > 0 Then
                    T_Selling_Price_Carat.Text = dt.Rows(0).Item("caratprice").ToString
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Finds the ID of the category with this name whose delete_flag is '0' and reads the first
    ''' cell of DG_Temp into CT_ID. When no row matches, reading that cell throws, and the Catch
    ''' then sets CT_ID to "", as it does for any database failure.
    ''' </summary>
    Private Sub CB_Category_TextChanged(sender As Object, e As EventArgs) Handles CB_Category.TextChanged
        Try

            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt3 As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt3)
            Finally
                con.Close()
            End Try
            DG_Temp.DataSource = dt3
            CT_ID = DG_Temp.Item(0, 0).Value.ToString()


        Catch exp As Exception
            CT_ID = ""
        End Try
    End Sub

    ''' <summary>
    ''' Accepts digits, backspace (8) and the period (46), and blocks a second period. Any accepted
    ''' key sets Check_Stop_Price_Carat_Cost to "1", including a period that is then blocked.
    ''' </summary>
    Private Sub T_Purchase_Price_Carat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Purchase_Price_Carat.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            Check_Stop_Price_Carat_Cost = "1"
            If e.KeyChar = "." Then
                If T_Purchase_Price_Carat.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Backspace skips the whole check, so it stays allowed and leaves the flag alone. Other
    ''' accepted keys set Check_Stop_Price_Carat_Cost to "0", the opposite of the per-carat box.
    ''' Repeated periods are not blocked here.
    ''' </summary>
    Private Sub T_Total_Cost_Price_CT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Cost_Price_CT.KeyPress

        If (e.KeyChar <> ChrW(Keys.Back)) Then
            If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
                e.Handled = False
                Check_Stop_Price_Carat_Cost = "0"
            Else
                e.Handled = True

            End If

        End If
    End Sub

    ''' <summary>
    ''' Same rule as the total cost box, but the keys set Check_Stop_Price_Carat_Selling to "0".
    ''' </summary>
    Private Sub T_Total_Selling_Price_CT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Selling_Price_CT.KeyPress

        If (e.KeyChar <> ChrW(Keys.Back)) Then
            If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
                e.Handled = False
                Check_Stop_Price_Carat_Selling = "0"
            Else
                e.Handled = True

            End If

        End If
    End Sub

    ''' <summary>
    ''' Same rule as the per-carat cost box, setting Check_Stop_Price_Carat_Selling to "1".
    ''' </summary>
    Private Sub T_Selling_Price_Carat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_Price_Carat.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            Check_Stop_Price_Carat_Selling = "1"
            If e.KeyChar = "." Then
                If T_Selling_Price_Carat.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' A press only starts a selection when there is an image and B_CROP has turned on crop mode;
    ''' the selection begins with zero size at the press point.
    ''' </summary>
    Private Sub PB_Gallery1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PB_Gallery1.MouseDown
        If PB_Gallery1.BackgroundImage IsNot Nothing AndAlso isCropMode Then
            isDragging = True
            startPoint = e.Location
            cropRect = New Rectangle(e.Location, New Size(0, 0))
        End If
    End Sub

    ''' <summary>
    ''' Releasing the button ends the drag but keeps cropRect, so B_Save_Crop can still use the last
    ''' selection.
    ''' </summary>
    Private Sub PB_Gallery1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PB_Gallery1.MouseUp
        isDragging = False
    End Sub

    Private Sub PB_Gallery1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PB_Gallery1.MouseMove
        If isDragging AndAlso isCropMode Then
            ' Dragging up or left gives a negative width or height. Paint and Save act only on
            ' positive sizes, so only a down-right drag makes a usable selection; a start at
            ' (100,80) with the mouse at (60,120) gives width -40 and draws nothing.
            Dim width As Integer = e.X - startPoint.X
            Dim height As Integer = e.Y - startPoint.Y
            cropRect = New Rectangle(startPoint.X, startPoint.Y, width, height)
            ' Refresh forces an immediate repaint so the Paint handler draws the updated outline
            ' while the mouse moves.
            PB_Gallery1.Refresh()
        End If
    End Sub

    Private Sub PB_Gallery1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PB_Gallery1.Paint
        ' The red outline is drawn in box coordinates over the picture and is never part of the
        ' bitmap itself.
        If cropRect.Width > 0 AndAlso cropRect.Height > 0 AndAlso isCropMode Then
            Using p As New Pen(Color.Red, 2)
                e.Graphics.DrawRectangle(p, cropRect)
            End Using
        End If
    End Sub

    Private Sub B_CROP_Click(sender As Object, e As EventArgs) Handles B_CROP.Click
        If PB_Gallery1.BackgroundImage IsNot Nothing Then
            ' Clearing cropRect on entry drops any leftover selection so the old outline is not
            ' shown again.
            isCropMode = True
            cropRect = Rectangle.Empty
            PB_Gallery1.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Crops the selected area out of the full-size picture. The rectangle is drawn in box
    ''' coordinates, so each edge is multiplied by the ratio of bitmap size to box size; under Zoom
    ''' layout the letterbox offset is removed first and the larger ratio serves both axes. For
    ''' example, a 1200x900 bitmap in a 400x300 box gives a scale of 3, and a selection at (50,40)
    ''' sized 100x60 becomes (150,120) sized 300x180 in bitmap pixels.
    ''' </summary>
    Private Sub B_Save_Crop_Click(sender As Object, e As EventArgs) Handles B_Save_Crop.Click
        If PB_Gallery1.BackgroundImage IsNot Nothing AndAlso cropRect.Width > 0 AndAlso cropRect.Height > 0 Then
            Dim originalBitmap As Bitmap = CType(PB_Gallery1.BackgroundImage, Bitmap)
            Dim scaleX As Double = originalBitmap.Width / PB_Gallery1.Width
            Dim scaleY As Double = originalBitmap.Height / PB_Gallery1.Height
            Dim offsetX As Double = 0
            Dim offsetY As Double = 0
            If PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom Then
                scaleX = Math.Max(originalBitmap.Width / PB_Gallery1.ClientSize.Width, originalBitmap.Height / PB_Gallery1.ClientSize.Height)
                scaleY = scaleX
                offsetX = (PB_Gallery1.ClientSize.Width - originalBitmap.Width / scaleX) / 2
                offsetY = (PB_Gallery1.ClientSize.Height - originalBitmap.Height / scaleY) / 2
            End If
            Dim adjustedCropRect As New Rectangle(CInt((cropRect.X - offsetX) * scaleX), CInt((cropRect.Y - offsetY) * scaleY),
                                              CInt(cropRect.Width * scaleX), CInt(cropRect.Height * scaleY))

            ' The new bitmap is sized in source pixels, so DrawImage copies the selected region at
            ' one-to-one scale.
            Dim croppedBitmap As New Bitmap(adjustedCropRect.Width, adjustedCropRect.Height)
            Using g As Graphics = Graphics.FromImage(croppedBitmap)
                g.DrawImage(originalBitmap, New Rectangle(0, 0, croppedBitmap.Width, croppedBitmap.Height),
                        adjustedCropRect, GraphicsUnit.Pixel)
            End Using

            ' The cropped result replaces the displayed image, so a second crop works on the
            ' already cropped bitmap; only Cancel goes back to originalImage.
            PB_Gallery1.BackgroundImage = croppedBitmap
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

            ' Leaving crop mode makes later drags do nothing until B_CROP is pressed again.
            isCropMode = False
            cropRect = Rectangle.Empty
            PB_Gallery1.Refresh()
        End If
    End Sub

    Private Sub B_Cancel_Crop_Click(sender As Object, e As EventArgs) Handles B_Cancel_Crop.Click
        ' A new Bitmap is built from originalImage rather than showing it directly, so later crops
        ' never alter the stored original. When there is no original, the current image stays but
        ' crop mode still ends.
        If originalImage IsNot Nothing Then
            PB_Gallery1.BackgroundImage = New Bitmap(originalImage)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        End If

        isCropMode = False
        cropRect = Rectangle.Empty
        PB_Gallery1.Refresh()
    End Sub
End Class
