' Edits consignment order lines and prints item certificates. Price and VAT changes are written
' straight to Consignment_Details, and the grid is then reloaded through Load_Order_Items; every
' VAT update here computes VAT_Percentage × 0.01 × a price column. Print_Certificate reads the
' selected DG_Details row by fixed column indexes, clears and refills Z_Certificate for
' Frm_Main.Counter, sets fields on Frm_Print_Certificate, shows it, and then re-runs the
' split-charges VAT handler. All database steps share the form-level sql, cmd, adp and con fields,
' and each statement opens and closes con itself, so one step must not begin while another still
' holds the connection open.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Microsoft.Reporting.WinForms
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.Devices
Imports RestSharp
Imports Seagull.BarTender.Print
Imports _3M_Head_Matrix
Imports QRCoder
Imports System.Drawing.Imaging
Imports Newtonsoft.Json

Partial Public Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets one order line's selling price from T_New_Money_Price and recomputes that line's VAT in
    ''' the same UPDATE, after a Yes/No confirmation whose style asks for No as the default button.
    ''' </summary>
    Private Sub B_Set_Disount_Money_Click(sender As Object, e As EventArgs) Handles B_Set_Disount_Money.Click
        Dim Msg, Style, Title, Response

        Msg = "Are you sure you want to Update the Selected Entry ?"    ' Define message.
        Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        Title = "Confirm Update !"    ' Define title.
        ' Display message.
        Response = Cls_Other_Functions.LocalizedMsgBox(Msg, Style, Title)
        ' Any answer other than Yes leaves both the database and the grid untouched.
        If Response = vbYes Then    ' User chose Yes.

            ' VAT uses the new price, not the stored one: with VAT_Percentage 14 and a new price
            ' of "1000", VAT_Amount becomes 14*0.01*1000 = 140. The price is sent as NVarChar text
            ' and cast to float only for the VAT product, so the text must be numeric for the CAST
            ' to succeed.
            sql = " Update Consignment_Details set Money_Selling_Price=@Money_Selling_Price" &
                            ",VAT_Amount=VAT_Percentage*0.01*CAST(@Money_Selling_Price AS float) 
                    where ID= @ID"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Money_Selling_Price", SqlDbType.NVarChar).Value = T_New_Money_Price.Text
            ' Column 1 of the selected grid row holds the line ID; SelectedRows(0) requires a row
            ' to be selected.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Details(1, DG_Details.SelectedRows(0).Index).Value.ToString
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The reload shows the new price and VAT before the split-discount panel is hidden.
            Load_Order_Items()
            P_Split_Item_Discount.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Delegates to Button4_Click with Nothing for both sender and event arguments, so that handler
    ''' must not depend on either.
    ''' </summary>
    Private Sub B_Delete_Item_Money_Click(sender As Object, e As EventArgs) Handles B_Delete_Item_Money.Click
        Button4_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Rewrites VAT_Amount on every listed line using one of two bases: Money_Selling_Price when
    ''' checked, final_price when unchecked. Nothing is written when Receiver is "Report". A
    ''' failed update closes the connection and is shown to the user.
    ''' </summary>
    Private Sub CB_Split_Charges_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Split_Charges.CheckedChanged
        Try
            If Receiver <> "Report" Then
                ' Checked shows the split-charges panel and bases VAT on Money_Selling_Price;
                ' unchecked hides it and bases VAT on final_price. Both branches walk the same set
                ' of grid rows.
                If CB_Split_Charges.Checked Then
                    P_Split_Charges.Visible = True
                    ' Do ... Loop Until runs the body before the test, so indices 0 through
                    ' RowCount - 2 are updated; with RowCount 4 it updates rows 0, 1 and 2 and
                    ' leaves the last grid row out.
                    Dim i = 0
                    Do
                        sql = " Update Consignment_Details set  VAT_Amount=VAT_Percentage*0.01* Money_Selling_Price 
                    where ID= @ID"

                        cmd = New SqlCommand(sql, con)
                        ' Column 1 of row i is the line ID, the same column the single-line update
                        ' uses.
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Details(1, i).Value.ToString
                        ' Each row is committed on its own open/close with no transaction. If a
                        ' later row throws, the rows already updated keep their new VAT, and the
                        ' exception is reported below.
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                        i = i + 1
                    Loop Until i = DG_Details.RowCount - 1
                    ' A single reload after the loop, so the grid shows every recalculated VAT at
                    ' once.
                    Load_Order_Items()
                Else
                    P_Split_Charges.Visible = False
                    Dim i = 0
                    ' Same row walk as above with final_price as the base; for example final_price
                    ' 900 at 14 percent gives a VAT of 126.
                    Do
                        sql = " Update Consignment_Details set VAT_Amount = VAT_Percentage *0.01* final_price 
                  where ID= @ID"

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Details(1, i).Value.ToString
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                        i = i + 1
                    Loop Until i = DG_Details.RowCount - 1
                    Load_Order_Items()
                End If


            End If
        Catch ex As Exception
            ' Closing here lets later handlers call con.Open() again, since opening a
            ' SqlConnection that is already open throws.
            If con.State = ConnectionState.Open Then
                con.Close()
                MsgBox(ex.Message)
            End If
        End Try
    End Sub

    Private Sub T_S_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_S_Barcode.TextChanged

    End Sub

    Private Sub T_Client_Name_TextChanged(sender As Object, e As EventArgs) Handles T_Client_Name.TextChanged

    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()


    End Sub

    ''' <summary>
    ''' Print_Certificate reads DG_Details.SelectedRows(0) throughout, so a grid row must be
    ''' selected before this click.
    ''' </summary>
    Private Sub B_Print_Certificate_Click(sender As Object, e As EventArgs) Handles B_Print_Certificate.Click
        Print_Certificate()
    End Sub

    ''' <summary>
    ''' Rebuilds the Z_Certificate rows for Frm_Main.Counter from the selected line, then opens
    ''' Frm_Print_Certificate after handing it receiver, Print_On_Card and Email.
    ''' </summary>
    Sub Print_Certificate()
        '-----------------Adding Certificate Data-----------------------
        sql = " Delete  Z_Certificate where counter= @Counter "
        ' Removing this counter's earlier rows first means the table holds, for this counter, only
        ' the rows inserted below; without it older certificate rows would remain alongside the
        ' new ones.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Barcode is the column-3 reference number wrapped in asterisks, so "A123" becomes
        ' "*A123*"; Barcode, Ingredients and Address are form-level values read again by the
        ' inserts below.
        Barcode = "*" & DG_Details(3, DG_Details.SelectedRows(0).Index).Value.ToString & "*"
        Dim Certificate_Text As String = DG_Details(23, DG_Details.SelectedRows(0).Index).Value.ToString
        ' Column 23 feeds both Certificate_Text and Ingredients, but only Ingredients has each " /
        ' " turned into a line break, so "Gold 18K / Diamond" becomes two lines.
        Ingredients = DG_Details(23, DG_Details.SelectedRows(0).Index).Value.ToString
        Ingredients = Ingredients.Replace(" / ", vbNewLine)
        Dim Description As String = DG_Details(4, DG_Details.SelectedRows(0).Index).Value.ToString
        '--------------------Checking Price Status -------------------
        Dim Image_Path As String

        ' Column 24 holds an image file path; a path that does not exist is replaced by an empty
        ' string before it is stored in Z_Certificate.Image.
        Image_Path = DG_Details(24, DG_Details.SelectedRows(0).Index).Value.ToString
        If System.IO.File.Exists(Image_Path) = True Then

        Else
            Image_Path = ""
        End If

        Dim Appraised_Price As String
        Dim Price_Statment As String
        ' Unchecked leaves Price_Statment empty; checked uses the typed appraisal when there is
        ' one, otherwise column 9 of the selected row.
        If CB_Include_Price.Checked = True Then
            If T_Appraised_Price.Text <> "" Then
                Appraised_Price = T_Appraised_Price.Text
            Else : Appraised_Price = DG_Details(9, DG_Details.SelectedRows(0).Index).Value.ToString
            End If
            ' The wording depends on Frm_Main.Business_Name: most branches put Main_Currency_Label
            ' between the label and the amount, one uses a fixed currency prefix and one prints
            ' the bare amount. Any unlisted name falls to the default, so currency label "USD" and
            ' price "1500" give "Appraised For: USD 1500".
            If Frm_Main.Business_Name = "Northwind Gems" Then
                Price_Statment = "Estimated Retail Price: " & Frm_Main.Main_Currency_Label & " " & Appraised_Price


            ElseIf Frm_Main.Business_Name = "Contoso Atelier" Then

                Price_Statment = "Evaluation Price: " & Frm_Main.Main_Currency_Label & " " & Appraised_Price
            ElseIf Frm_Main.Business_Name = "Fabrikam Treasures" Then

                Price_Statment = "Appraised For: " & Frm_Main.Main_Currency_Label & " " & Appraised_Price

            ElseIf Frm_Main.Business_Name = "Tailspin Boutique" Then

                Price_Statment = "Price EGP: " & Appraised_Price
            ElseIf Frm_Main.Business_Name = "Adventure Works Gallery" Then

                Price_Statment = Appraised_Price
            Else : Price_Statment = "Appraised For: " & Frm_Main.Main_Currency_Label & " " & Appraised_Price
            End If

        Else : Price_Statment = ""
        End If
        '--------------------End Check Price Status ------------------
        Dim oldImage As Image = PictureBox1.BackgroundImage
        ' In DB mode the picture bytes come from the database; any other setting loads the file at
        ' Image_Path.
        If Frm_Main.Images_Location = "DB" Then

            ' Purchase orders, production items and diamond or gold purchase orders keep their
            ' images in Inventory; every other inventory type uses Stones_Inventory, both keyed by
            ' the form-level Stock_Id.
            If Inventory_Type = "Purchase Order" Or Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
                sql = "Select Image_DB from Inventory where ID = @Stock_Id "
            Else
                sql = "Select Image_DB from Stones_Inventory where ID = @Stock_Id "
            End If
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            Con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            Con.Close()

            Try
                ' A missing row, a null value or bytes that do not form an image all throw and
                ' fall to the Catch, leaving PictureBox1 without a picture.
                Dim ms As New MemoryStream(CType(dt.Rows(0).ItemArray(0), Byte()))
                Using img As Image = Image.FromStream(ms)
                    ' Copying into a new Bitmap detaches the picture from the stream, because an
                    ' image made by Image.FromStream needs its stream kept open; this is what
                    ' allows img and ms to be disposed while the copy stays on screen.
                    PictureBox1.BackgroundImage = New Bitmap(img)
                End Using
                ms.Dispose()
            Catch
                PictureBox1.BackgroundImage = Nothing
            End Try
        Else
            Try
                ' Any load failure leaves PictureBox1 without a background image, which the JPEG
                ' step below turns into the blank placeholder.
                PictureBox1.BackgroundImage = Load_Image_Copy(Image_Path)
            Catch
                PictureBox1.BackgroundImage = Nothing
            End Try
        End If
        ' The previous image is released only now, after PictureBox1 holds its replacement, so the
        ' control never points at a disposed image.
        If oldImage IsNot Nothing Then oldImage.Dispose()
        ' imageData ends up holding JPEG bytes on both paths, either the resized picture or a
        ' blank placeholder, so each insert below can pass imageData.ToArray() to Image_DB.
        Dim imageData As MemoryStream = New MemoryStream()
        Try
            ' New Bitmap throws when BackgroundImage is Nothing, which routes a missing picture to
            ' the blank placeholder in the Catch.
            Dim bm As Bitmap = New Bitmap(PictureBox1.BackgroundImage)
            Dim resizedImage As Image

            ' Compress_Images equal to "1" selects the compressing resize with arguments 1 and
            ' 500; any other value, including an empty one, selects the plain resize.
            If Frm_Main.Compress_Images <> "1" Then
                ' Resize the image without compression
                resizedImage = cls_other_functions.ResizeAndPadImage(bm, 1)
            Else
                ' Resize the image with compression
                resizedImage = cls_other_functions.ResizeAndPadImageWithCompression(bm, 1, 500)
            End If

            ' Save the image to the memory stream in JPEG format
            resizedImage.Save(imageData, System.Drawing.Imaging.ImageFormat.Jpeg)
        Catch
            ' Handle the exception by creating a default blank image
            Dim defaultImage As Bitmap = New Bitmap(100, 100) ' Create a 100x100 pixel blank image
            ' A 100 by 100 white JPEG stands in for any failed resize or missing picture.
            Using g As Graphics = Graphics.FromImage(defaultImage)
                g.Clear(Color.White) ' Clear the image with a white background
            End Using
            defaultImage.Save(imageData, System.Drawing.Imaging.ImageFormat.Jpeg)

        End Try
        ' Diamond and gold purchase orders get one certificate row per stone group, production
        ' items one per stone line, and every other type a single row.
        If Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
            Dim cpt As Integer

            ' Each UNION ALL arm returns the prefix, carat, specs and stone count of one stone
            ' group (MD, OD or CS) only when its carat is set and not '0', so dt holds between
            ' zero and three rows.
            sql = "Select Prefix1,MD_Carat,MD_Specs, MD_Stones_Qty From Inventory Where ID = @Stock_Id and MD_Carat is not null and MD_Carat <> '0'
       union all Select Prefix2,OD_Carat,OD_Specs, OD_Stones_Qty From Inventory Where ID = @Stock_Id and OD_Carat is not null and OD_Carat <>'0'
  union all Select Prefix3,CS_Carat,CS_Specs, CS_Stones_Qty From Inventory Where ID = @Stock_Id  and CS_Carat is not null and CS_Carat <>'0'
"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            Con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            Con.Close()
            ' With no stone groups a single row is written; this insert lists no Address column
            ' and leaves Frm_Print_Certificate.receiver as it was.
            If dt.Rows.Count = 0 Then
                sql = "Insert into Z_Certificate (Ingredients,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB) values (@Ingredients,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB) "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                ' Ref_Number and Barcode carry the same column-3 value, one plain and one wrapped
                ' in asterisks.
                cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details(3, DG_Details.SelectedRows(0).Index).Value.ToString
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text
                cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_Statment
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Certificate_Text
                cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                ' Image keeps the file path, empty when the file is missing, while Image_DB
                ' carries the JPEG bytes.
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Path
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = imageData.ToArray()
                Con.Open()
                cmd.ExecuteNonQuery()
                Con.Close()
                '-------------------End Adding Certificate Data-----------------------

            Else
                Certificate_Text = ""
                ' The cell text is converted to a number by Visual Basic for the comparison with
                ' 0, so "2.5" passes and "0" does not; column 13 is gold, 14 silver and 31
                ' platinum weight. For example gold 2.5 and silver 0 yield only "Weight
                ' Gold:2.5(g)" and a line break.
                If DG_Details(13, DG_Details.SelectedRows(0).Index).Value.ToString > 0 Then
                    Certificate_Text = Certificate_Text & "Weight Gold:" & DG_Details(13, DG_Details.SelectedRows(0).Index).Value.ToString & "(g)" & vbNewLine
                End If
                If DG_Details(14, DG_Details.SelectedRows(0).Index).Value.ToString > 0 Then
                    Certificate_Text = Certificate_Text & "Weight Silver:" & DG_Details(14, DG_Details.SelectedRows(0).Index).Value.ToString & "(g)" & vbNewLine
                End If
                If DG_Details(31, DG_Details.SelectedRows(0).Index).Value.ToString > 0 Then
                    Certificate_Text = Certificate_Text & "Weight Platinum:" & DG_Details(31, DG_Details.SelectedRows(0).Index).Value.ToString & "(g)" & vbNewLine
                End If
                ' cpt starts at 0, the Integer default, and visits each stone-group row; every
                ' insert repeats the shared header fields and differs only in Prefix, Carat, Cut
                ' and Stones_Qty.
                Do Until cpt = dt.Rows.Count
                    sql = "Insert into Z_Certificate (Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB,Prefix,Carat,Cut,Stones_Qty) values (@Ingredients,@address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB,@Prefix,@Carat,@Cut,@Stones_Qty) "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                    cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
                    cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details(3, DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
                    cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text
                    cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_Statment
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                    cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Certificate_Text
                    cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Path
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = imageData.ToArray()
                    cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                    cmd.Parameters.Add("@Prefix", SqlDbType.NVarChar).Value = dt.Rows(cpt).ItemArray(0).ToString()
                    cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = dt.Rows(cpt).ItemArray(1).ToString()
                    cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = dt.Rows(cpt).ItemArray(2).ToString()
                    cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = dt.Rows(cpt).ItemArray(3).ToString()


                    Con.Open()
                    cmd.ExecuteNonQuery()
                    Con.Close()

                    '-------------------End Adding Certificate Data-----------------------
                    cpt += 1
                Loop

                ' Set only on this path; when no stone groups exist, receiver keeps whatever value
                ' it already had.
                Frm_Print_Certificate.receiver = "Diamond PO"

            End If

        ElseIf Inventory_Type = "Production" Then
            Dim cpt As Integer

            ' Stone lines come from Production_Details whose PO_ID equals the Ref_Number of the
            ' production order that the non-deleted inventory item points to through
            ' Inventory.PO_ID; deleted lines and lines without a carat are left out.
            sql = "Select  Carat,Cut,Clarity,Color, Stone_Type,Stone_Size,Stones_Qty from Production_Details 
        where PO_ID in (Select Po.Ref_Number from Production_Order PO,
				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' and PO.ID=I.PO_ID ) and Delete_Flag='0' and carat is not null
"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            Con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            Con.Close()
            ' With no stone lines a single row is written, yet receiver is still set to
            ' "Production" after the branch.
            If dt.Rows.Count = 0 Then
                sql = "Insert into Z_Certificate (Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB) values (@Ingredients,@Address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB) "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
                cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details(3, DG_Details.SelectedRows(0).Index).Value.ToString
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text
                cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_Statment
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Certificate_Text
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Path
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = imageData.ToArray()
                cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                Con.Open()
                cmd.ExecuteNonQuery()
                Con.Close()
                '-------------------End Adding Certificate Data-----------------------

            Else
                ' Line3 to Line6 of the item are each read by their own query, and only lines
                ' containing "Wt" (case-sensitive) are added to Certificate_Text, so "Gold Wt 3.2
                ' g" is kept and "Size 7" is dropped. Rows(0) exists here because a non-empty dt
                ' already required the same non-deleted item.
                Certificate_Text = ""
                sql = "Select  Line3 from
				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' 
"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
                adp = New SqlDataAdapter(cmd)
                Dim dt1 As New DataTable
                Con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)
                Con.Close()
                If dt1.Rows(0).ItemArray(0).ToString().Contains("Wt") Then
                    Certificate_Text = Certificate_Text & dt1.Rows(0).ItemArray(0).ToString() & vbNewLine
                End If

                sql = "Select  Line4 from
				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' 
"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
                adp = New SqlDataAdapter(cmd)
                Dim dt2 As New DataTable
                Con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt2)
                Con.Close()
                If dt2.Rows(0).ItemArray(0).ToString().Contains("Wt") Then
                    Certificate_Text = Certificate_Text & dt2.Rows(0).ItemArray(0).ToString() & vbNewLine
                End If

                sql = "Select  Line5 from
				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' 
"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
                adp = New SqlDataAdapter(cmd)
                Dim dt3 As New DataTable
                Con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt3)
                Con.Close()
                If dt3.Rows(0).ItemArray(0).ToString().Contains("Wt") Then
                    Certificate_Text = Certificate_Text & dt3.Rows(0).ItemArray(0).ToString() & vbNewLine
                End If

                sql = "Select  Line6 from
				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' 
"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
                adp = New SqlDataAdapter(cmd)
                Dim dt4 As New DataTable
                Con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt4)
                Con.Close()
                If dt4.Rows(0).ItemArray(0).ToString().Contains("Wt") Then
                    Certificate_Text = Certificate_Text & dt4.Rows(0).ItemArray(0).ToString() & vbNewLine
                End If
                ' One Z_Certificate row per stone line, each sharing the header fields and the
                ' "Wt" text built above, with carat, cut, clarity, color, type, size and quantity
                ' taken from that line.
                Do Until cpt = dt.Rows.Count
                    sql = "Insert into Z_Certificate (Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB,Carat,Cut,Clarity,Color,
Stone_Type,Stone_Size,Stones_Qty) values (@Ingredients,@Address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB,@Carat,@Cut,@Clarity,@Color, @Stone_Type,@Stone_Size,@Stones_Qty) "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                    cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
                    cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details(3, DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
                    cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text
                    cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_Statment
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                    cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Certificate_Text
                    cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Path
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = imageData.ToArray()
                    cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = dt.Rows(cpt).ItemArray(0).ToString()
                    cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = dt.Rows(cpt).ItemArray(1).ToString()
                    cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = dt.Rows(cpt).ItemArray(2).ToString()
                    cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = dt.Rows(cpt).ItemArray(3).ToString()
                    cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = dt.Rows(cpt).ItemArray(4).ToString()
                    cmd.Parameters.Add("@Stone_Size", SqlDbType.NVarChar).Value = dt.Rows(cpt).ItemArray(5).ToString()
                    cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = dt.Rows(cpt).ItemArray(6).ToString()
                    cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                    Con.Open()
                    cmd.ExecuteNonQuery()
                    Con.Close()
                    '-------------------End Adding Certificate Data-----------------------
                    cpt += 1
                Loop
            End If
            ' Set on both production paths, with or without stone lines.
            Frm_Print_Certificate.receiver = "Production"
        Else

            ' Any other inventory type writes one row with no stone fields and leaves receiver
            ' unchanged.
            sql = "Insert into Z_Certificate (Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB) values (@Ingredients,@Address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB) "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
            cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
            cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details(3, DG_Details.SelectedRows(0).Index).Value.ToString
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
            cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text
            cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
            cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_Statment
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
            cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Certificate_Text
            cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Path
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = imageData.ToArray()
            cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
            Con.Open()
            cmd.ExecuteNonQuery()
            Con.Close()
            '-------------------End Adding Certificate Data-----------------------


        End If


        '-------------------Calling Certificate-----------------------
        If CB_Card.Checked Then
            ' Set only when the box is checked; this method never clears Print_On_Card.
            Frm_Print_Certificate.Print_On_Card = "1"
        End If
        Frm_Print_Certificate.Email = Email
        ' Show opens the form without waiting for it to close, so the steps below run straight
        ' away.
        Frm_Print_Certificate.Show()
        ' Re-running the VAT handler with Nothing arguments recalculates VAT on the listed lines
        ' from the current CB_Split_Charges state and reloads the grid; when Receiver is "Report"
        ' it writes nothing.
        CB_Split_Charges_CheckedChanged(Nothing, Nothing)
        P_Discount.Visible = False

    End Sub

End Class
