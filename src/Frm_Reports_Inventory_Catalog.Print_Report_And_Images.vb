Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Frm_Reports_Inventory_Catalog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds Z_Inventory from the grid's selected rows, with prices optionally converted by
    ''' T_EXCHANGE_RATE, for the print layouts to read.
    ''' </summary>
    Sub Print_Report()

        Try
            ' Closing first means Open will not fail on a connection left open. Any error from
            ' Close is ignored.
            con.Close()
        Catch
        End Try
        ' The staging table is emptied first because the report prints every row it holds, and
        ' rows from an earlier run would otherwise appear again.
        sql = " Truncate table Z_Inventory"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' A blank rate is treated as 1, so conversion leaves amounts unchanged and CDbl does not
        ' fail on an empty string.
        If T_EXCHANGE_RATE.Text = "" Then T_EXCHANGE_RATE.Text = "1"

        Dim I As Short = 0
        Do While I < DG.Rows.Count - 1

            ' In both catalog modes, rows with no stored image are left out unless printing empty
            ' images is ticked.
            If Not ((Source = "Catalog Images4" Or Source = "Catalog Images4 Remarks") AndAlso (DG.Rows(I).Cells("Image_DB").Value.ToString() = "" And CB_Print_Empty_Image.Checked = False)) Then

                Dim Check As Boolean = DG.Item(0, I).Value

                ' Select-all overrides the per-row tick in column 0.
                If CB_SELECT_ALL_ROWS.Checked = True Or Check = True Then

                    sql = "insert into Z_Inventory (Image_DB, MD_Carat, External_Ref_Number,Barcode, Barcode1,Category,Description,
                            Inventory_Type,Item_Type, Qty,Stock_Type,Details,
                Equivalent_18K,Equivalent_952,Total_Labor,Total_Stones,Total_Cost,Selling_Price, 
            Specs,Equivalent_Platinum,Selling_Price_WS,Gross_Weight,Collection, Covnerted_Price, Covnerted_WS_Price,G_Tagged_Weight_Gold
        )  values (@My2M,@MD_Carat,@External_Ref_Number,@Barcode, @Barcode1,@Category,@Description,
                @Inventory_Type,@Item_Type,@Qty,@Stock_Type,@Details,@Equivalent_18K,@Equivalent_952,@Total_Labor,@Total_Stones,@Total_Cost,@Selling_Price,
                  @Specs,@Equivalent_Platinum,@Selling_Price_WS,@Gross_Weight,@Collection, @Covnerted_Price, @Covnerted_WS_Price,@G_Tagged_Weight_Gold) "
                    Try
                        con.Close()
                    Catch
                    End Try
                    cmd = New SqlCommand(sql, con)
                    Try
                        ' A row without image bytes fails the Byte() conversion, and the catch
                        ' then stores DBNull, so the row still prints with no picture.
                        Dim ImageData As Byte() = DG("Image_DB", I).Value
                        Dim UStream As New IO.MemoryStream(ImageData)
                        cmd.Parameters.Add("@My2M", SqlDbType.Image).Value = UStream.ToArray()
                        UStream.Flush()
                        UStream.Dispose()
                    Catch
                        cmd.Parameters.Add("@My2M", SqlDbType.Image).Value = DBNull.Value
                    End Try

                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG("Barcode", I).Value.ToString
                    ' The barcode is wrapped in asterisks for the second column, so "A123" becomes
                    ' "*A123*".
                    cmd.Parameters.Add("@Barcode1", SqlDbType.NVarChar).Value = "*" & DG("Barcode", I).Value.ToString & "*"
                    cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = DG("Category", I).Value.ToString
                    ' In remarks mode the Remarks text goes into the Description column, so the
                    ' layout needs no separate field.
                    If Source = "Catalog Images4 Remarks" Then
                        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG("Remarks", I).Value.ToString
                    Else
                        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG("Description", I).Value.ToString
                    End If

                    cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = DG("Collection", I).Value.ToString
                    cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = DG("External_Ref_Number", I).Value.ToString
                    cmd.Parameters.Add("@Inventory_Type", SqlDbType.NVarChar).Value = DG("Inventory_Type", I).Value.ToString
                    cmd.Parameters.Add("@Item_Type", SqlDbType.NVarChar).Value = DG("G_Item_Type", I).Value.ToString
                    cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG("Qty", I).Value.ToString
                    cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = DG("G_Stock_Type", I).Value.ToString
                    cmd.Parameters.Add("@MD_Carat", SqlDbType.NVarChar).Value = DG("MD_Carat", I).Value.ToString
                    cmd.Parameters.Add("@Details", SqlDbType.NVarChar).Value = DG("G_Weight_Gold", I).Value.ToString
                    ' Equivalent_18K receives the tagged gold weight unrounded, and Details
                    ' receives the gold weight.
                    cmd.Parameters.Add("@Equivalent_18K", SqlDbType.NVarChar).Value = DG("G_Tagged_Weight_Gold", I).Value.ToString
                    cmd.Parameters.Add("@Equivalent_952", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("Equivalent Silver", I).Value.ToString), 2))
                    Dim Total_Selling_WS As String
                    ' The wholesale total falls back to TotalSelling when T_Total_Selling_WS is
                    ' missing or not numeric, so wholesale then equals the retail total.
                    Try
                        Total_Selling_WS = Math.Round(CDbl(DG("T_Total_Selling_WS", I).Value.ToString), 2)
                    Catch
                        Total_Selling_WS = Math.Round(CDbl(DG("TotalSelling", I).Value.ToString), 2)
                    End Try

                    ' The conversion direction is inverted on purpose to match the setting: under
                    ' "Multiply" the shown amounts are divided by the rate, otherwise multiplied.
                    ' Values are rounded before conversion, not after, so 250.456 at rate 4
                    ' becomes 250.46 / 4 = 62.615.
                    If CB_Secondary_Currency.Checked = True Then
                        If Frm_Main.Currency_Control = "Multiply" Then
                            cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("Total Labor", I).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))
                            cmd.Parameters.Add("@Total_Stones", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("Total Diamonds/Stones", I).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))
                            cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("Total Cost", I).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))

                            ' Showing cost takes priority over showing selling price, and with
                            ' neither ticked both price columns hold "0". In cost mode
                            ' Selling_Price_WS still carries the wholesale selling figure, not a
                            ' cost.
                            If CB_Show_Cost_Instead_Selling.Checked = True Then
                                cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("Total Cost", I).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))
                                cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = CDbl(Total_Selling_WS) / CDbl(T_EXCHANGE_RATE.Text)
                            ElseIf CB_Show_Selling_Price.Checked = True Then
                                cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("TotalSelling", I).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))
                                cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = CDbl(Total_Selling_WS) / CDbl(T_EXCHANGE_RATE.Text)
                            Else
                                cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = "0"
                                cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = "0"
                            End If           'Selling_Price
                            ' The converted price is always based on TotalSelling, whichever of
                            ' the cost or selling checkboxes is ticked.
                            cmd.Parameters.Add("@Covnerted_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("TotalSelling", I).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text)) 'Covnerted_Price
                            cmd.Parameters.Add("@Covnerted_WS_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(Total_Selling_WS), 2) / CDbl(T_EXCHANGE_RATE.Text)) 'Covnerted_WS_Price
                        Else
                            cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("Total Labor", I).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))
                            cmd.Parameters.Add("@Total_Stones", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("Total Diamonds/Stones", I).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))
                            cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("Total Cost", I).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))


                            If CB_Show_Cost_Instead_Selling.Checked = True Then
                                cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("Total Cost", I).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))
                                cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = CDbl(Total_Selling_WS) * CDbl(T_EXCHANGE_RATE.Text)
                            ElseIf CB_Show_Selling_Price.Checked = True Then
                                cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("TotalSelling", I).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))
                                cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = CDbl(Total_Selling_WS) * CDbl(T_EXCHANGE_RATE.Text)
                            Else
                                cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = "0"
                                cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = "0"
                            End If           'Selling_Price
                            cmd.Parameters.Add("@Covnerted_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("TotalSelling", I).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text)) 'Covnerted_Price
                            cmd.Parameters.Add("@Covnerted_WS_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(Total_Selling_WS), 2) * CDbl(T_EXCHANGE_RATE.Text)) 'Covnerted_WS_Price
                        End If

                    Else
                        cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("Total Labor", I).Value.ToString), 2))
                        cmd.Parameters.Add("@Total_Stones", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("Total Diamonds/Stones", I).Value.ToString), 2))
                        cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("Total Cost", I).Value.ToString), 2))

                        If CB_Show_Cost_Instead_Selling.Checked = True Then
                            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("Total Cost", I).Value.ToString), 2))
                            cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = Total_Selling_WS
                        ElseIf CB_Show_Selling_Price.Checked = True Then
                            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("TotalSelling", I).Value.ToString), 2))
                            cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = Total_Selling_WS
                        Else
                            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = "0"
                            cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = "0"
                        End If           'Selling_Price

                        ' The converted columns are filled even when secondary currency is off,
                        ' using the same direction rule as above, so the report always has both
                        ' original and converted prices.
                        If Frm_Main.Currency_Control = "Multiply" Then
                            cmd.Parameters.Add("@Covnerted_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("TotalSelling", I).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))
                            cmd.Parameters.Add("@Covnerted_WS_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(Total_Selling_WS), 2) / CDbl(T_EXCHANGE_RATE.Text))
                        Else
                            cmd.Parameters.Add("@Covnerted_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG("TotalSelling", I).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))
                            cmd.Parameters.Add("@Covnerted_WS_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(Total_Selling_WS), 2) * CDbl(T_EXCHANGE_RATE.Text))
                        End If
                    End If
                    Dim G_Tagged_Weight_Gold As String
                    ' The gross weight uses the tagged gold weight and falls back to "Equivalent
                    ' 18K" when that value cannot be read as a number.
                    Try
                        G_Tagged_Weight_Gold = Math.Round(CDbl(DG("G_Tagged_Weight_Gold", I).Value.ToString), 2)
                    Catch
                        G_Tagged_Weight_Gold = Math.Round(CDbl(DG("Equivalent 18K", I).Value.ToString), 2)
                    End Try

                    cmd.Parameters.Add("@Gross_Weight", SqlDbType.NVarChar).Value = G_Tagged_Weight_Gold
                    Dim X As String
                    X = DG("Specs", I).Value.ToString
                    ' Removes the zero-stone suffix from the specs text, so "18K 0(st)" prints as
                    ' "18K".
                    X = X.Replace(" 0(st)", "")
                    cmd.Parameters.Add("@Specs", SqlDbType.NVarChar).Value = X
                    cmd.Parameters.Add("@Equivalent_Platinum", SqlDbType.NVarChar).Value = DG("Equivalent Platinum", I).Value.ToString
                    cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = DG("G_Tagged_Weight_Gold", I).Value.ToString

                    ' Each row opens and closes the connection on its own. An error on any row
                    ' ends the loop and leaves the rows already inserted in the table.
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If

            End If

            I += 1
        Loop


    End Sub
    ''' <summary>
    ''' Source must be set before Print_Report, because the image filter and the choice of
    ''' description depend on it. The dynamic layout always receives "Catalog Images4", even in
    ''' remarks mode.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If CB_Add_Remarks.Checked = True Then
            Source = "Catalog Images4 Remarks"
        Else
            Source = "Catalog Images4"
        End If

        Print_Report()
        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            Frm_Print_Inventory_Dyanmic.receiver = "Catalog Images4"
            Frm_Print_Inventory_Dyanmic.Show()
        Else
            If CB_Add_Remarks.Checked = True Then
                Frm_Print_Inventory.receiver = "Catalog Images4 Remarks"
            Else
                Frm_Print_Inventory.receiver = "Catalog Images4"
            End If
            Frm_Print_Inventory.Show()
        End If
    End Sub

    Private Sub T_Catalog_External_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Catalog_External.TextChanged
    End Sub

    ''' <summary>
    ''' Shows the chosen picture and keeps its path in uploadedImagePath for the image search.
    ''' </summary>
    Private Sub BP_Upload_Image_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BP_Upload_Image.Click
        Dim openFileDialog As New OpenFileDialog()
        ' Set filter to only allow image files
        openFileDialog.Filter = "Image Files|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        openFileDialog.Title = "Select an Image"

        ' Show the dialog and get the result
        Dim result As DialogResult = openFileDialog.ShowDialog()

        ' If the user selected an image
        If result = DialogResult.OK Then
            ' Display the selected image in the PictureBox
            Dim oldImage As Image = PB_Gallery1.BackgroundImage
            PB_Gallery1.BackgroundImage = Load_Image_Copy(openFileDialog.FileName)
            If oldImage IsNot Nothing Then oldImage.Dispose()

            ' Store the uploaded image path in a variable
            uploadedImagePath = openFileDialog.FileName
        End If
        openFileDialog.Dispose()

    End Sub

    Private Sub BP_Capture_Image_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BP_Capture_Image.Click

        ' Receiver is set before Show so the value is in place when the form opens.
        Frm_Capture_Image.Receiver = "Search Image Catalog"
        Frm_Capture_Image.Show()

    End Sub


End Class
