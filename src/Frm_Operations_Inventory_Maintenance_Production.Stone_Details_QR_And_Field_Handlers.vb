' Event handlers for the inventory maintenance form. They open the stone details form for the
' current item, creating its stone record the first time. They also recalculate costs and prices
' when inputs change, resolve the supplier name to an ID, render the external URL as a QR image
' and open the item's online admin page. The SQL handlers share the form's con, cmd, adp and sql
' fields, opening and closing the connection around each call.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Printing
Imports RestSharp
Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form


    Private Sub B_Stone_Details_Click(sender As Object, e As EventArgs) Handles B_Stone_Details.Click
        If T_Barcode.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Select the Item First")
            Exit Sub
        End If
        ' With no stone record ID yet (empty or "0"), insert a placeholder row and read its
        ' identity back through SCOPE_IDENTITY in the same batch, so later clicks reuse that ID
        ' instead of inserting again.
        If Inv_ST_MID = "" Or Inv_ST_MID.Trim = "0" Then
            sql = "Insert into Inventory_Stone_main (Dummy) values('')  ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            con.Open()
            Inv_ST_MID = cmd.ExecuteScalar 'In order to get the Record id of the Inventory_Stone_main
            con.Close()
        End If

        ' Only a non-admin whose update/delete option is "OFF" gets NoUpdate set; everyone else
        ' leaves the details form's current setting untouched.
        If Frm_Main.User_Profile <> "Admin" And Frm_Main.OP_Inventory_Update_Delete.Trim = "OFF" Then
            Frm_Operations_PO_Diamond_Item_Stone_Details.NoUpdate = "1" ' Access_ROles
        End If
        ' These values go onto the details form's default instance before Show, so they are in
        ' place when it appears.
        Frm_Operations_PO_Diamond_Item_Stone_Details.External_Ref_Number = T_External_Ref_Number.Text
        Frm_Operations_PO_Diamond_Item_Stone_Details.Stock_Description = T_Description.Text
        Frm_Operations_PO_Diamond_Item_Stone_Details.Receiver = "Maintenance" 'Change the receiver 
        Frm_Operations_PO_Diamond_Item_Stone_Details.Inv_ST_MID = Inv_ST_MID
        Frm_Operations_PO_Diamond_Item_Stone_Details.Warehouse = CB_Warehouse.Text
        Frm_Operations_PO_Diamond_Item_Stone_Details.T_Barcode.Text = T_Barcode.Text
        Frm_Operations_PO_Diamond_Item_Stone_Details.T_Description.Text = T_Description.Text
        Frm_Operations_PO_Diamond_Item_Stone_Details.Show()
    End Sub

    Private Sub T_P_Other2_TextChanged(sender As Object, e As EventArgs) Handles T_P_Other2.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub PB_Gallery1_DoubleClick(sender As Object, e As EventArgs) Handles PB_Gallery1.DoubleClick
        ' When images are not kept in the database, open Directory through the shell and ignore
        ' any failure; otherwise show the enlarge popup.
        If Frm_Main.Images_Location <> "DB" Then
            Try
                Process.Start(Directory) 'file_path
            Catch
            End Try
        Else
            Frm_Popup_Enlarge_Image.receiver = "Diamond Maintenance"
            Frm_Popup_Enlarge_Image.Show()
        End If
    End Sub
    'To disable ' from TextBox
    Private Sub T_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress
        ' Key code 39 is the single quote; marking it handled keeps it out of the box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub


    Private Sub T_P_Total_Cost_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_P_Total_Cost.KeyPress
    End Sub
    ''' <summary>
    ''' Runs on every keystroke. If the name matches no non-deleted supplier, reading cell (0,0)
    ''' throws and the catch clears both the text and S_ID, so a partial name is wiped.
    ''' </summary>
    Private Sub CB_Supplier_TextChanged(sender As Object, e As EventArgs) Handles CB_Supplier.TextChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            S_ID = DG_Temp.Item(0, 0).Value.ToString
        Catch
            CB_Supplier.Text = "" : S_ID = ""
        End Try
    End Sub

    Private Sub T_External_URL_DoubleClick(sender As Object, e As EventArgs) Handles T_External_URL.DoubleClick
        Show_QR_Code()
    End Sub
    ''' <summary>
    ''' An empty URL clears the picture. Otherwise the text is encoded at error-correction level Q
    ''' at 20 pixels per module, so a 25-module code with its 4-module quiet zone on each side
    ''' renders at (25+8)×20 = 660 pixels. Any exception leaves the old image.
    ''' </summary>
    Sub Show_QR_Code()
        Try
            If T_External_URL.Text = "" Then
                PB_QR_CODE.Image = Nothing
            Else
                Dim gen = New QRCoder.QRCodeGenerator()
                Dim data = gen.CreateQrCode(T_External_URL.Text, QRCoder.QRCodeGenerator.ECCLevel.Q)
                Dim qr = New QRCoder.QRCode(data)
                Dim bitmap = qr.GetGraphic(20)
                PB_QR_CODE.Image = bitmap
            End If
        Catch
        End Try
    End Sub
    Private Sub Label30_DoubleClick(sender As Object, e As EventArgs) Handles Label30.DoubleClick
        'Shorten the URL link
        T_External_URL.Text = Cls_Other_Functions.ShrinkURL(T_External_URL.Text)
    End Sub

    Private Sub T_External_URL_SizeChanged(sender As Object, e As EventArgs) Handles T_External_URL.SizeChanged
    End Sub

    Private Sub CB_Stock_Type2_TextChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type2.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub CB_Stock_Type_TextChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub PB_Shopify_DoubleClick(sender As Object, e As EventArgs) Handles PB_Shopify.DoubleClick
        If T_Product_ID.Text <> "" Then
            Dim URL As String
            ' Product 123 with variant 456 gives a path ending "/admin/products/123/variants/456";
            ' without a variant it stops at the product ID.
            URL = "https://" & Frm_Main.Website_Integration_URL & "/admin/products/" & T_Product_ID.Text
            If T_Variant_ID.Text <> "" Then
                URL = URL & "/" & "variants/" & T_Variant_ID.Text
            End If

            Process.Start(URL)
        End If
    End Sub

    Private Sub T_MD_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_MD_Carat.TextChanged

        ' Each of the three carat boxes reprices through the same Cal_Diamonds_Price call.
        Cal_Diamonds_Price()
    End Sub

    Private Sub T_OD_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_OD_Carat.TextChanged

        Cal_Diamonds_Price()
    End Sub

    Private Sub T_CS_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_CS_Carat.TextChanged

        Cal_Diamonds_Price()
    End Sub


End Class
