' Event handlers for an inventory maintenance form: weight fields re-run the total-cost
' calculation, key filters limit what may be typed, and buttons hand the current barcode to other
' forms, load a picture or print a tag. Printing an old tag clears this counter's rows in
' Z_Barcode, formats the metal weights into one label string, inserts a single row built from the
' form's fields and then sends it to the printing route named by Frm_Main.Barcode_Print_From. The
' handlers share the form's sql, cmd and con fields, so each command is built, run and closed
' before the next one is made. The picture and label handlers also share the fields Directory,
' File_Name, originalImage, cropRect, isCropMode, GoldW, Part1 and Part2.
Imports System.Data.SqlClient
Imports System.Drawing.Bitmap
Imports System.Drawing.Drawing2D
Imports System.IO
Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Although named for T_Weight_Gold, this handler is wired to T_Tagged_Weight_Gold, so editing
    ''' either tagged weight re-runs Cal_Total_Cost, as does the rounding done when old tags are
    ''' printed.
    ''' </summary>
    Private Sub T_Weight_Gold_TextChanged(sender As Object, e As EventArgs) Handles T_Tagged_Weight_Gold.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub T_Weight_Gold2_TextChanged(sender As Object, e As EventArgs) Handles T_Tagged_Weight_Gold2.TextChanged


        Cal_Total_Cost()
    End Sub

    Private Sub T_S_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_Barcode.KeyPress
        ' Keys.Enter equals the carriage-return code 13, so pressing Enter in the search box runs
        ' the same search as clicking the button, with no sender or event data.
        If Asc(e.KeyChar) = Keys.Enter Then

            B_Search_Click(Nothing, Nothing)
        End If
    End Sub


    Private Sub B_Revoke_Click(sender As Object, e As EventArgs) Handles B_Revoke.Click

        ' Only the exact text "0" is blocked, so a value such as "0.0" goes through to the revoke
        ' form.
        If T_QTY.Text = "0" Then
            Cls_Other_Functions.LocalizedMsgBox("You can't revoke an item with 0 QTY " & vbCrLf & "If there's a pending transfer on this item, you need to make reception before Revoking the Order ")
            Exit Sub
        End If

        ' The receiver tag, the order type and the barcode are set on the form's default instance
        ' before Show, so they are already in place when it opens.
        Frm_Operations_Return_Production_Maintenance_Order.Receiver = "Revoke PMI"
        Frm_Operations_Return_Production_Maintenance_Order.RB_Production_Orders.Checked = True
        Frm_Operations_Return_Production_Maintenance_Order.T_Inv_Reference.Text = T_Barcode.Text
        Frm_Operations_Return_Production_Maintenance_Order.Show()
    End Sub

    Private Sub CB_Prefix1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Prefix1.KeyPress
        ' Every typed character except Backspace is swallowed, so the prefix can be picked from
        ' the list or erased but not typed; the other two prefix boxes follow the same rule.
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Prefix2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Prefix2.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Prefix3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Prefix3.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        ' The receiver tag is set before the capture form opens.
        Frm_Capture_Image.Receiver = "Diamond M"
        Frm_Capture_Image.Show()
    End Sub

    Private Sub T_Modified_Qty_TextChanged(sender As Object, e As EventArgs) Handles T_Modified_Qty.TextChanged
    End Sub

    Private Sub T_S_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_S_Barcode.TextChanged
    End Sub

    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs) Handles T_Weight.TextChanged
    End Sub

    Private Sub PB_Gallery1_Click(sender As Object, e As EventArgs) Handles PB_Gallery1.Click
    End Sub

    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        ' A cancelled dialog leaves the current picture and its path as they were.
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        Try
            ' The path and file name are stored before the image loads, so if Image.FromFile
            ' throws, the empty Catch leaves them holding the new file while the picture stays
            ' unchanged.
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            ' A separate bitmap copy is kept as the uncropped source, and the crop rectangle and
            ' mode are reset so no earlier selection carries over to the new picture.
            originalImage = New Bitmap(PB_Gallery1.BackgroundImage)
            cropRect = Rectangle.Empty
            isCropMode = False
            PB_Gallery1.Refresh()
        Catch
        End Try
    End Sub

    Private Sub T_Remarks_TextChanged(sender As Object, e As EventArgs) Handles T_Remarks.TextChanged
    End Sub

    Private Sub T_Weight_Gold_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Weight_Gold.KeyPress
        ' This code allows only decimal numbers entered
        If (Char.IsNumber(e.KeyChar) Or (Asc(e.KeyChar) = 8) Or (Asc(e.KeyChar) = 46)) Then ' 8=Backspace ' 46=decimal
            ' Checks if the entered key is a decimal is entered here i.e. ASCII code is "."
            'The if statement checks if a decimal number has already been entered, pressing the key will be ignored
            If e.KeyChar = "." Then
                ' The whole text is searched, so once it holds a point, a second "." is refused
                ' wherever the caret sits.
                If (Me.T_Weight_Gold.Text.IndexOf(".") > -1) Then
                    e.Handled = True
                End If
            End If
        Else 'Not valid entered number
            e.Handled = True
        End If
    End Sub

    Private Sub B_Print_Old_Tags_Click(sender As Object, e As EventArgs) Handles B_Print_Old_Tags.Click
        Dim Price As String

        ' The selling price is read once, and this same value goes into the database row and to
        ' the direct PRN print.
        Price = T_P_Selling_Price.Text
        Try
            ' Rows left in Z_Barcode for this counter are removed first, so the table holds only
            ' the tag being printed; a null counter becomes "" and an error in the delete is
            ' ignored.
            sql = " delete Z_Barcode Where Counter=@Counter "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch
        Finally
            con.Close()
        End Try

        If T_Tagged_Weight_Gold.Text = "" Then
            T_Tagged_Weight_Gold.Text = "0"
        End If
        If T_Tagged_Weight_Gold2.Text = "" Then
            T_Tagged_Weight_Gold2.Text = "0"
        End If

        ' Blank weights were set to "0" just above; rounding to two places and writing back turns
        ' e.g. "1.256" into "1.26", and each write fires the TextChanged handlers that recalculate
        ' total cost.
        T_Tagged_Weight_Gold.Text = Math.Round(CDbl(T_Tagged_Weight_Gold.Text), 2)
        T_Tagged_Weight_Gold2.Text = Math.Round(CDbl(T_Tagged_Weight_Gold2.Text), 2)


        ' A weight of zero is left off the tag. Both non-zero gives e.g. Silver 2.5 and Gold 1.25
        ' → "S:2.5(g) - G:1.25(g)". Any stock type other than Silver or Platinum is labelled "G:".
        ' If both are zero, GoldW stays empty.
        GoldW = ""
        If Not T_Tagged_Weight_Gold.Text = "" And Not CDbl(T_Tagged_Weight_Gold.Text) = 0 And Not T_Tagged_Weight_Gold2.Text = "" And Not CDbl(T_Tagged_Weight_Gold2.Text) = 0 Then
            If CB_Stock_Type.Text = "Silver" Then
                Part1 = "S:"
            ElseIf CB_Stock_Type.Text = "Platinum" Then
                Part1 = "P:"
            Else
                Part1 = "G:"
            End If
            If CB_Stock_Type2.Text = "Silver" Then
                Part2 = "S:"
            ElseIf CB_Stock_Type2.Text = "Platinum" Then
                Part2 = "P:"
            Else
                Part2 = "G:"
            End If

            GoldW = Part1 & T_Tagged_Weight_Gold.Text & "(g) - " & Part2 & T_Tagged_Weight_Gold2.Text & "(g)"

        ElseIf Not T_Tagged_Weight_Gold.Text = "" And Not CDbl(T_Tagged_Weight_Gold.Text) = 0 Then
            If CB_Stock_Type.Text = "Silver" Then
                Part1 = "S:"
            ElseIf CB_Stock_Type.Text = "Platinum" Then
                Part1 = "P:"
            Else
                Part1 = "G:"
            End If
            GoldW = Part1 & T_Tagged_Weight_Gold.Text & "(g)"

        ElseIf Not T_Tagged_Weight_Gold2.Text = "" And Not CDbl(T_Tagged_Weight_Gold2.Text) = 0 Then
            If CB_Stock_Type2.Text = "Silver" Then
                Part2 = "S:"
            ElseIf CB_Stock_Type2.Text = "Platinum" Then
                Part2 = "P:"
            Else
                Part2 = "G:"
            End If
            ' When only the second weight is non-zero, its own stock type picks the prefix, e.g.
            ' Platinum with 3 gives "P:3(g)".
            GoldW = Part2 & T_Tagged_Weight_Gold2.Text & "(g)"
        End If

        ' The hexadecimal form of the barcode produced by StringToHex is stored alongside the
        ' plain barcode.
        Dim encoded As String = StringToHex(T_Barcode.Text)

        sql = "insert into Z_Barcode (Loss,Encoded_Barcode,Weight_Diamond,Collection,Counter,External_Ref_Number, External_URL, Description,Barcode,Price,Weight_Gold,Line1,Line2,Line3,Line4) values " & _
        "(@Loss,@Encoded_Barcode,@Weight_Diamond,@Collection,@Counter,@External_Ref_Number,@External_URL,@Description,@Barcode,@Price,@Weight_Gold,@Line1,@Line2,@Line3,@Line4)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Loss", T_Loss.Text)
        cmd.Parameters.AddWithValue("@Encoded_Barcode", If(encoded, ""))
        cmd.Parameters.AddWithValue("@Weight_Diamond", T_MD_Carat.Text)
        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@Price", Price)
        cmd.Parameters.AddWithValue("@Weight_Gold", If(GoldW, ""))
        ' The row's Line1 to Line3 columns take the values of T_Line4 to T_Line6.
        cmd.Parameters.AddWithValue("@Line1", T_Line4.Text)
        cmd.Parameters.AddWithValue("@Line2", T_Line5.Text)
        cmd.Parameters.AddWithValue("@Line3", T_Line6.Text)
        ' CInt rounds the total cost to a whole number with banker's rounding, e.g. 1234.5 gives
        ' 1234 and 1235.5 gives 1236, so Line4 holds digits only.
        cmd.Parameters.AddWithValue("@Line4", Replace(CInt(T_P_Total_Cost.Text), ".00", ""))
        ' The insert has no Catch, so a database error leaves the handler after Finally closes the
        ' connection, and no print route is reached.
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The stored print setting picks the route, and any value other than these three saves the
        ' row without printing.
        If Frm_Main.Barcode_Print_From = "Bartender" Then
            PrintJobStatusMonitor.Receiver = "Diamond"
            ' The monitor form gets the receiver tag "Diamond" before it is shown.
            PrintJobStatusMonitor.Show()
        ElseIf Frm_Main.Barcode_Print_From = "External" Then
            Try
                ' A failure to start the external program is shown to the user.
                Process.Start(Frm_Main.Print_External_Location)
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
            End Try
        ElseIf Frm_Main.Barcode_Print_From = "VELTENIX" Then
            ' The PRN print gets the same values as the row, with the barcode passed twice and the
            ' weight label from GoldW.
            Cls_Print_PRN_File.Print_PRN(T_Barcode.Text, Price, GoldW, T_Line4.Text, T_Line5.Text, T_Line6.Text, T_Barcode.Text, T_External_URL.Text)
        End If
    End Sub

    Private Sub T_P_Total_Cost_TextChanged(sender As Object, e As EventArgs) Handles T_P_Total_Cost.TextChanged
        ' A new total cost re-runs both margin handlers, so whatever they derive from it is
        ' refreshed.
        T_P_Margin_Profit_TextChanged(Nothing, Nothing)
        T_P_Margin_Profit_WS_TextChanged(Nothing, Nothing)
    End Sub

    Private Sub T_Weight_Gold_TextChanged_1(sender As Object, e As EventArgs) Handles T_Weight_Gold.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closes this form.
        Me.Close()
    End Sub
End Class
