' Searches inventory by picture and prints catalogs from the rows of the results grid. Load fills
' the category, collection and supplier lists and shows or hides features from Frm_Main settings.
' The category and supplier boxes turn their text into the CT_ID and S_ID filters. The image
' search builds a filtered Inventory query, scores each stored picture against the one in PB_Image
' with a 256-character brightness hash, and binds matches of 0.8 or better to DG. Each print
' button sets Source, calls Print_Report to refill Z_Inventory from DG, then opens a print form;
' most database handlers share con and the sql, cmd and adp fields.
Imports System.Data.SqlClient
Imports System.Text
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.IO
Imports System.Configuration
Imports System.Resources



Public Class Frm_Operations_Search_Inventory
    Dim sql As String
    Dim Migrated_Flag As String
    Dim Migrated_ID As String
    ''' <summary>
    ''' con is created in Load and reused by every lookup and by Print_Report, each opening and
    ''' closing it around its own query, so it must be closed before the next handler opens it.
    ''' </summary>
    Dim con, Con2 As SqlConnection
    ''' <summary>
    ''' cmd and adp are overwritten by each handler in turn; nothing keeps them between calls.
    ''' </summary>
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Public C_ID As String
    ''' <summary>
    ''' Category ID used as a search filter; an empty string means no category filter. Set by the
    ''' two category box handlers.
    ''' </summary>
    Public CT_ID As String
    Public SC_ID As String
    ''' <summary>
    ''' Supplier ID used as a search filter in the same way, set by the two supplier box handlers.
    ''' </summary>
    Public S_ID As String

    Private MyBarcodeFilter As String
    ''' <summary>
    ''' Directory holds the full path picked in the upload dialog and File_Name only its file name;
    ''' Source names the catalog layout Print_Report prepares, and each print button sets it before
    ''' calling.
    ''' </summary>
    Dim Directory, File_Name, Source As String
    Dim OpenFileDialog1 As New OpenFileDialog


    ''' <summary>
    ''' Looks up the ID of the chosen supplier among rows with delete_flag '0', reading it from the
    ''' first cell of the scratch grid DG_TEMP, which each lookup rebinds to its own result.
    ''' </summary>
    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try


            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = CB_Supplier.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            S_ID = DG_TEMP(0, 0).Value.ToString

        Catch ex As Exception
            ' Any failure, such as no matching row or a connection error, clears both the box and
            ' S_ID so the search never keeps a stale supplier ID.
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub

    ''' <summary>
    ''' The print buttons follow one pattern: Source is set first because Print_Report reads it,
    ''' Z_Inventory is refilled, then Frm_Main.Dynamic_Print_Layouts picks the dynamic or the fixed
    ''' print form, which gets the layout name as receiver.
    ''' </summary>
    Private Sub B_Print2_Click(sender As Object, e As EventArgs) Handles B_Print2.Click

        Source = "Catalog PO"

        Print_Report()

        ' The setting is trimmed, so a value stored with padding spaces still counts as '1'.
        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            Frm_Print_Inventory_Dyanmic.receiver = "Catalog PO"
            Frm_Print_Inventory_Dyanmic.Show()
        Else
            Frm_Print_Inventory.receiver = "Catalog PO"
            Frm_Print_Inventory.Show()
        End If

    End Sub
    ''' <summary>
    ''' Same lookup as the supplier handler, against active categories, with the result stored in
    ''' CT_ID.
    ''' </summary>
    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try


            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_S_Category.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            CT_ID = DG_TEMP(0, 0).Value.ToString


        Catch ex As Exception
            CB_S_Category.Text = ""
            CT_ID = ""
        End Try
    End Sub

    ''' <summary>
    ''' Wholesale layout; Load shows this button only when Frm_Main.WholeSale_Pricing is '1'.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Print_WS.Click

        Source = "Catalog WS"

        Print_Report()

        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            Frm_Print_Inventory_Dyanmic.receiver = "Catalog WS"
            Frm_Print_Inventory_Dyanmic.Show()
        Else
            Frm_Print_Inventory.receiver = "Catalog WS"
            Frm_Print_Inventory.Show()
        End If


    End Sub

    ''' <summary>
    ''' Customs layout; Print_Report fills the same columns for it as for the other layouts without
    ''' images.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click


        Source = "Catalog Customs"

        Print_Report()

        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            Frm_Print_Inventory_Dyanmic.receiver = "Catalog Customs"
            Frm_Print_Inventory_Dyanmic.Show()
        Else
            Frm_Print_Inventory.receiver = "Catalog Customs"
            Frm_Print_Inventory.Show()
        End If

    End Sub






    ''' <summary>
    ''' Lite layout; Print_Report's Lite_Cost value feeds Selling_Price_WS and Covnerted_WS_Price
    ''' for every layout, not for this one alone.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click


        Source = "Catalog Lite"

        Print_Report()

        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            Frm_Print_Inventory_Dyanmic.receiver = "Catalog Lite"
            Frm_Print_Inventory_Dyanmic.Show()
        Else
            Frm_Print_Inventory.receiver = "Catalog Lite"
            Frm_Print_Inventory.Show()
        End If


    End Sub


    ''' <summary>
    ''' ROW2 layout, prepared in the same way as the other layouts without images.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click

        Source = "Catalog ROW2"

        Print_Report()

        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            Frm_Print_Inventory_Dyanmic.receiver = "Catalog ROW2"
            Frm_Print_Inventory_Dyanmic.Show()
        Else
            Frm_Print_Inventory.receiver = "Catalog ROW2"
            Frm_Print_Inventory.Show()
        End If


    End Sub

    ''' <summary>
    ''' CB_Show_Selling_Price picks the 'Catalog' or 'Catalog No Price' layout here, and
    ''' Print_Report reads the same box, after CB_Show_Cost_Instead_Selling, when deciding what to
    ''' write as the selling price.
    ''' </summary>
    Private Sub B_Print_Click(sender As Object, e As EventArgs) Handles B_Print.Click

        Source = "Catalog"


        Print_Report()

        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            If CB_Show_Selling_Price.Checked = True Then
                Frm_Print_Inventory_Dyanmic.receiver = "Catalog"
            Else
                Frm_Print_Inventory_Dyanmic.receiver = "Catalog No Price"
            End If

            Frm_Print_Inventory_Dyanmic.Show()
        Else
            If CB_Show_Selling_Price.Checked = True Then
                Frm_Print_Inventory.receiver = "Catalog"
            Else
                Frm_Print_Inventory.receiver = "Catalog No Price"
            End If
            Frm_Print_Inventory.Show()
        End If

    End Sub

    Private Sub T_Catalog_Barcode_TextChanged(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Rebuilds Z_Inventory from DG: the table is truncated so it holds only this run's rows, then
    ''' one parameterised INSERT runs for each qualifying row. A row qualifies when its tick box in
    ''' column 0 is set or CB_SELECT_ALL_ROWS is checked, and, for the two Images4 sources, when it
    ''' has an image. Numeric cells are parsed with CDbl, rounded to 2 places and stored as text.
    ''' </summary>
    Sub Print_Report()

        ' Closes con first in case an earlier handler left it open, since opening an already open
        ' connection throws; an error from Close is ignored.
        Try
            con.Close()
        Catch

        End Try

        sql = " Truncate table Z_Inventory"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' An empty rate becomes 1, so the conversions below divide or multiply by 1 and leave
        ' amounts unchanged; the box itself is changed and shows 1 afterwards.
        If T_EXCHANGE_RATE.Text = "" Then
            T_EXCHANGE_RATE.Text = "1"
        End If

        Dim i As Int16 = 0


        ' The test runs before the body, so a grid with no data rows processes nothing. The loop stops before the
        ' last grid row, which is the blank new-row line DG shows.
        Do While i < (DG.Rows.Count - 1)


            ' For Images4 layouts, rows whose Image_DB cell reads as empty text are skipped before
            ' the selection check, so those catalogs list only items with a stored picture.
            If Not ((Source = "Catalog Images4" Or Source = "Catalog Images4 Remarks") AndAlso DG.Rows(i).Cells("Image_DB").Value.ToString = "") Then
                Dim row_selected As Boolean = DG(0, i).Value

                If CB_SELECT_ALL_ROWS.Checked = True Or row_selected = True Then

                    ' The first insert column depends on where images are kept: Image_Loc gets
                    ' text when Images_Location is not 'DB', Image_DB gets bytes when it is.
                    ' Either way it is bound to @My2M, the first value in the list.
                    If Frm_Main.Images_Location <> "DB" Then
                        sql = "insert into Z_Inventory (" &
                        "Image_Loc, "
                    Else
                        sql = "insert into Z_Inventory (" &
                        "Image_DB, "
                    End If

                    ' Column order must match the value list below; @My2M pairs with whichever
                    ' image column was chosen above.
                    sql &= " Barcode, Barcode1,Category,Description,
                            Inventory_Type,Item_Type, Qty,Stock_Type,Details,
                Equivalent_18K,Equivalent_952,Total_Labor,Total_Stones,Total_Cost,Selling_Price, 
            Specs,Equivalent_Platinum,Selling_Price_WS,Gross_Weight,Collection, Covnerted_Price, Covnerted_WS_Price
        )  values (@My2M,@Barcode, @Barcode1,@Category,@Description,
                @Inventory_Type,@Item_Type,@Qty,@Stock_Type,@Details,@Equivalent_18K,@Equivalent_952,@Total_Labor,@Total_Stones,@Total_Cost,@Selling_Price,
                  @Specs,@Equivalent_Platinum,@Selling_Price_WS,@Gross_Weight,@Collection, @Covnerted_Price, @Covnerted_WS_Price) "
                    Try
                        con.Close()
                    Catch
                    End Try
                    cmd = New SqlCommand(sql, con)

                    If Frm_Main.Images_Location = "DB" Then
                        Try
                            ' Column 1 of DG carries the image; in DB mode it is cast to a byte
                            ' array, and if that fails, for example on an empty cell, the
                            ' parameter becomes DBNull so the row is still inserted without a
                            ' picture.
                            Dim original As Byte() = CType(DG.Item(1, i).Value, Byte())
                            Dim ms As New IO.MemoryStream(original)
                            cmd.Parameters.Add("@My2M", SqlDbType.Image).Value = ms.ToArray()

                        Catch ex As Exception
                            cmd.Parameters.Add("@My2M", SqlDbType.Image).Value = DBNull.Value

                        End Try
                    Else
                        cmd.Parameters.Add("@My2M", SqlDbType.NVarChar).Value = DG.Item(1, i).Value.ToString
                    End If

                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG.Item(3, i).Value.ToString
                    ' Barcode1 is the same code wrapped in asterisks, e.g. 'A123' becomes
                    ' '*A123*'.
                    cmd.Parameters.Add("@Barcode1", SqlDbType.NVarChar).Value = "*" & DG.Item(3, i).Value.ToString & "*"
                    cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = DG.Item(4, i).Value.ToString
                    ' With remarks, the Remarks column replaces the normal description from column
                    ' 5.
                    If Source = "Catalog Images4 Remarks" Then
                        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG.Item("Remarks", i).Value.ToString
                    Else
                        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG.Item(5, i).Value.ToString
                    End If

                    cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = DG.Item("Collection", i).Value.ToString
                    cmd.Parameters.Add("@Inventory_Type", SqlDbType.NVarChar).Value = DG.Item(6, i).Value.ToString
                    cmd.Parameters.Add("@Item_Type", SqlDbType.NVarChar).Value = DG.Item(7, i).Value.ToString
                    cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG.Item(8, i).Value.ToString
                    cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = DG.Item(9, i).Value.ToString
                    cmd.Parameters.Add("@Details", SqlDbType.NVarChar).Value = DG.Item(10, i).Value.ToString


                    ' Equivalent weights come from columns 21 and 22; a cell that CDbl cannot
                    ' parse throws here uncaught, which ends Print_Report while rows already
                    ' inserted stay in Z_Inventory.
                    cmd.Parameters.Add("@Equivalent_18K", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(21, i).Value.ToString), 2))
                    cmd.Parameters.Add("@Equivalent_952", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(22, i).Value.ToString), 2))

                    ' Lite_Cost comes from column 31 when that parses, otherwise from column 27,
                    ' the normal selling price; the rounded Double is stored as text by implicit
                    ' conversion.
                    Dim Lite_Cost As String

                    Try
                        Lite_Cost = Math.Round(CDbl(DG.Item(31, i).Value.ToString), 2)

                    Catch
                        Lite_Cost = Math.Round(CDbl(DG.Item(27, i).Value.ToString), 2)
                    End Try


                    ' With the secondary currency ticked, the totals and both prices are converted
                    ' by T_EXCHANGE_RATE: 'Multiply' mode divides and any other mode multiplies.
                    ' Rounding comes before conversion, so results are not rounded: a cost of
                    ' 150.456 rounds to 150.46 and, at rate 1.5, becomes 100.30666 in Multiply
                    ' mode or 225.69 otherwise.
                    If CB_Secondary_Currency.Checked = True Then

                        If Frm_Main.Currency_Control = "Multiply" Then


                            cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(23, i).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))
                            cmd.Parameters.Add("@Total_Stones", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(24, i).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))
                            cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(25, i).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))



                            ' Showing cost takes precedence over showing the selling price; with
                            ' neither box ticked both price fields are written as '0'.
                            If CB_Show_Cost_Instead_Selling.Checked = True Then
                                cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Total Cost", i).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))
                                cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = CDbl(Lite_Cost) / CDbl(T_EXCHANGE_RATE.Text)

                            ElseIf CB_Show_Selling_Price.Checked = True Then
                                cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(27, i).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))
                                cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = CDbl(Lite_Cost) / CDbl(T_EXCHANGE_RATE.Text)

                            Else
                                cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = "0"
                                cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = "0"


                            End If
                            ' Converted prices are filled whatever the price boxes say, so
                            ' Covnerted_Price holds a value even when Selling_Price is '0'.
                            cmd.Parameters.Add("@Covnerted_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(27, i).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))
                            cmd.Parameters.Add("@Covnerted_WS_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(Lite_Cost), 2) / CDbl(T_EXCHANGE_RATE.Text))
                        Else
                            cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(23, i).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))
                            cmd.Parameters.Add("@Total_Stones", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(24, i).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))
                            cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(25, i).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))


                            If CB_Show_Cost_Instead_Selling.Checked = True Then
                                cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Total Cost", i).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))
                                cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = CDbl(Lite_Cost) * CDbl(T_EXCHANGE_RATE.Text)
                            ElseIf CB_Show_Selling_Price.Checked = True Then
                                cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(27, i).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))
                                cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = CDbl(Lite_Cost) * CDbl(T_EXCHANGE_RATE.Text)
                            Else
                                cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = "0"
                                cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = "0"

                            End If

                            cmd.Parameters.Add("@Covnerted_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(27, i).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))
                            cmd.Parameters.Add("@Covnerted_WS_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(Lite_Cost), 2) * CDbl(T_EXCHANGE_RATE.Text))
                        End If
                    Else
                        ' Without the secondary currency, totals and prices stay in the base
                        ' amounts, yet the converted fields below still use the rate with the same
                        ' divide-or-multiply rule.
                        cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(23, i).Value.ToString), 2))
                        cmd.Parameters.Add("@Total_Stones", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(24, i).Value.ToString), 2))
                        cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(25, i).Value.ToString), 2))

                        If CB_Show_Cost_Instead_Selling.Checked = True Then
                            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Total Cost", i).Value.ToString), 2))
                            cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = Lite_Cost
                        ElseIf CB_Show_Selling_Price.Checked = True Then

                            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(27, i).Value.ToString), 2))
                            cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = Lite_Cost
                        Else
                            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = "0"
                            cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = "0"

                        End If

                        ' Example: a selling price of 300 at rate 1.5 gives 200 in Multiply mode
                        ' and 450 otherwise; at the default rate of 1 both give 300.
                        If Frm_Main.Currency_Control = "Multiply" Then
                            cmd.Parameters.Add("@Covnerted_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(27, i).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))
                            cmd.Parameters.Add("@Covnerted_WS_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(Lite_Cost), 2) / CDbl(T_EXCHANGE_RATE.Text))
                        Else
                            cmd.Parameters.Add("@Covnerted_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item(27, i).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))
                            cmd.Parameters.Add("@Covnerted_WS_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(Lite_Cost), 2) * CDbl(T_EXCHANGE_RATE.Text))
                        End If
                    End If

                    ' Gross weight falls back to the 18K equivalent in column 21 when column 32 is
                    ' missing or not numeric.
                    Dim Gross_Weight As String
                    Try
                        Gross_Weight = Math.Round(CDbl(DG.Item(32, i).Value.ToString), 2)
                    Catch
                        Gross_Weight = Math.Round(CDbl(DG.Item(21, i).Value.ToString), 2)

                    End Try

                    cmd.Parameters.Add("@Gross_Weight", SqlDbType.NVarChar).Value = Gross_Weight


                    ' Removing ' 0(st)' drops that marker from the specs text, e.g. 'Ring 0(st)'
                    ' becomes 'Ring'.
                    Dim Specs As String = DG.Item(28, i).Value.ToString
                    Specs = Specs.Replace(" 0(st)", "")
                    cmd.Parameters.Add("@Specs", SqlDbType.NVarChar).Value = Specs

                    cmd.Parameters.Add("@Equivalent_Platinum", SqlDbType.NVarChar).Value = DG.Item(29, i).Value.ToString

                    ' Each row is inserted in its own open-close cycle, so rows already written
                    ' stay in Z_Inventory if a later row throws.
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()



                End If
            End If

            i = i + 1
        Loop


    End Sub


    ''' <summary>
    ''' The remarks choice reaches Print_Report through Source, which swaps in the Remarks text, but
    ''' the dynamic form receives 'Catalog Images4' in both cases; only the fixed form gets the
    ''' Remarks layout name.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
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

    ''' <summary>
    ''' On cancel FileName is empty, so Image.FromFile throws and the Catch leaves the current
    ''' picture in place.
    ''' </summary>
    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()

        Try
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            ' The old image is disposed only after the new one is assigned, which frees it
            ' (Image.FromFile holds its file until disposal) without leaving the picture box
            ' pointing at a disposed image.
            Dim oldImage As Image = PB_Image.BackgroundImage
            PB_Image.BackgroundImage = Image.FromFile(Directory)
            If oldImage IsNot Nothing Then oldImage.Dispose()

            PB_Image.BackgroundImageLayout = ImageLayout.Zoom
        Catch
        End Try


    End Sub

    Private Sub B_CAMERA_Click(sender As Object, e As EventArgs) Handles BP_CAMERA.Click

        ' Receiver is set before Show so the capture form has the value when it loads.
        Frm_Capture_Image.Receiver = "Search Image"

        Frm_Capture_Image.Show()
    End Sub

    ''' <summary>
    ''' Applies language and layout, creates con from the first appSettings entry, fills the
    ''' category, collection and supplier lists, binds the warehouse list and toggles optional
    ''' controls from Frm_Main switches. The lookup handlers depend on con, which exists only after
    ''' this runs.
    ''' </summary>
    Private Sub Frm_Operations_Search_Inventory_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        Migrated_Flag = Frm_Main.Migrated.Trim
        Migrated_ID = Frm_Main.Migration_Inventory_ID

        ' The print panel is visible only when Gen_Print_Catalog is 'ON' after trimming.
        If Frm_Main.Gen_Print_Catalog.Trim = "ON" Then
            P_Print.Visible = True
        Else
            P_Print.Visible = False
        End If

        CB_S_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_TEMP.DataSource = dt

        Try
            Dim i As Integer = 0
            ' The loop adds row 0 before testing, then stops when i reaches the grid's last row
            ' index; any exception, such as reading a missing cell, ends the fill silently and
            ' keeps the items added so far.
            Do
                CB_S_Category.Items.Add(DG_TEMP(0, i).Value.ToString)
                i = i + 1
            Loop Until i = (DG_TEMP.Rows.Count - 1)
        Catch
        End Try


        ' Collections are listed without a delete_flag condition, unlike categories and suppliers.
        CB_Collection.Items.Clear()
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()
        DG_TEMP.DataSource = dt3
        Try
            Dim i As Integer = 0
            Do
                CB_Collection.Items.Add(DG_TEMP(0, i).Value.ToString)
                i = i + 1
            Loop Until i = (DG_TEMP.Rows.Count - 1)
        Catch
        End Try


        ' Only suppliers with delete_flag '0' are listed, matching the condition used by the
        ' supplier lookups.
        CB_Supplier.Items.Clear()
        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt30 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt30)
        con.Close()
        DG_TEMP.DataSource = dt30
        Try
            Dim i As Integer = 0
            Do
                CB_Supplier.Items.Add(DG_TEMP(0, i).Value.ToString)
                i = i + 1
            Loop Until i = (DG_TEMP.Rows.Count - 1)
        Catch
        End Try




        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If


        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' The default warehouse is set again after binding because assigning a data source resets
        ' the selection; this second assignment selects it in the bound list.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        If Frm_Main.WholeSale_Pricing = "1" Then
            B_Print_WS.Visible = True
        Else
            B_Print_WS.Visible = False
        End If

        ' The currency controls appear only when the feature is on; the rate box starts at
        ' Frm_Main.LBP_RATE_SELL, and Print_Report reads it.
        If Frm_Main.Secondary_Currency_Feature = "1" Then
            T_EXCHANGE_RATE.Visible = True
            L_EXCHANGE_RATE.Visible = True
            CB_Secondary_Currency.Visible = True

            T_EXCHANGE_RATE.Text = Frm_Main.LBP_RATE_SELL
        Else
            T_EXCHANGE_RATE.Visible = False
            L_EXCHANGE_RATE.Visible = False
            CB_Secondary_Currency.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Finds inventory items whose stored picture resembles the one in PB_Image. Filters are
    ''' appended as AND clauses to 'WHERE 1=1', with values passed as parameters, so each set box
    ''' adds one clause and with no filters set every inventory row is scored.
    ''' </summary>
    Private Sub B_Load_Catalog_Click(sender As Object, e As EventArgs) Handles B_Load_Catalog.Click
        If PB_Image.BackgroundImage IsNot Nothing Then
            ' Convert PictureBox image to byte array
            Dim imageBytes As Byte() = ImageToByteArray(PB_Image.BackgroundImage)

            ' Calculate hash of the selected image
            Dim inputImageHash As String = GetImageHash(PB_Image.BackgroundImage)

            ' Connect to SQL Server
            Using connection As New SqlConnection(ConfigurationManager.AppSettings.Get(0))
                connection.Open()

                ' SQL query to retrieve data including image binary
                Dim sql As String = "SELECT * FROM Inventory WHERE 1=1"
                ' Parameters are gathered alongside the text and attached once the SQL is
                ' complete.
                Dim searchParameters As New List(Of SqlParameter)
                If CB_Warehouse.Text <> "" Then
                    sql &= " And warehouse=@Warehouse"
                    searchParameters.Add(New SqlParameter("@Warehouse", CB_Warehouse.Text))

                End If
                ' A price range applies only when both bounds are filled; each bound is normalised
                ' through CDbl, and one that will not parse is left as typed and sent as text.
                If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then

                    Try
                        T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                        T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
                    Catch
                    End Try
                    ' With CB_Labor_Selling the range tests the labor selling price, and only
                    ' items whose labor price is not fixed (G_Labor_Selling_Fixed '0'); otherwise
                    ' it tests the total selling price.
                    If CB_Labor_Selling.Checked = True Then
                        sql &= " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN @PriceMin and @PriceMax "

                    Else
                        sql &= " AND T_Total_Selling   BETWEEN @PriceMin and @PriceMax "

                    End If
                    searchParameters.Add(New SqlParameter("@PriceMin", T_PRICE_MIN.Text))
                    searchParameters.Add(New SqlParameter("@PriceMax", T_PRICE_MAX.Text))


                End If
                ' The weight range tests the sum of both gold weights, e.g. 3.2 + 1.1 = 4.3 falls
                ' within 4 to 5.
                If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
                    sql &= " AND   (G_Weight_Gold+G_Weight_Gold2)   BETWEEN @WeightMin and @WeightMax "
                    searchParameters.Add(New SqlParameter("@WeightMin", T_WEIGHT_MIN.Text))
                    searchParameters.Add(New SqlParameter("@WeightMax", T_WEIGHT_MAX.Text))

                End If


                If CT_ID <> "" Then
                    sql &= " and CT_ID=@CT_ID"
                    searchParameters.Add(New SqlParameter("@CT_ID", CT_ID))

                End If


                If CB_Collection.Text <> "" Then
                    sql &= " And Collection=@Collection "
                    searchParameters.Add(New SqlParameter("@Collection", CB_Collection.Text))

                End If
                ' With 'All' unchecked, Diamond limits results to Gold PO, Diamond PO and
                ' Production stock and Gold to Purchase Order; if neither is checked no type
                ' clause is added.
                If RB_Inventory_Type_All.Checked = False Then
                    If RB_Inventory_Type_Diamond.Checked = True Then
                        sql &= " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
                    ElseIf RB_Inventory_Type_Gold.Checked = True Then
                        sql &= " and Inventory_Type in ('Purchase Order')"
                    End If
                End If

                ' The reference number must match the barcode exactly, while the description below
                ' matches any substring.
                If T_S_REF_NUMBER.Text <> "" Then
                    sql &= " And Barcode=@Barcode"
                    searchParameters.Add(New SqlParameter("@Barcode", T_S_REF_NUMBER.Text))
                End If


                If T_Description.Text <> "" Then
                    sql &= " And description like '%' + @Description + '%'"
                    searchParameters.Add(New SqlParameter("@Description", T_Description.Text))
                End If


                If S_ID <> "" Then
                    sql &= " and S_ID =@S_ID "
                    searchParameters.Add(New SqlParameter("@S_ID", S_ID))
                End If

                ' Unless all dates are allowed, the range runs from the start of the From day to
                ' 11:59:59 PM on the To day, using the pickers' displayed text.
                If CB_ALL_DATES.Checked = False Then
                    sql &= " and entry_date between @DateFrom and @DateTo "
                    searchParameters.Add(New SqlParameter("@DateFrom", DTP_From.Text & " 00:00:00 AM"))
                    searchParameters.Add(New SqlParameter("@DateTo", DTP_TO.Text & " 11:59:59 PM"))
                End If


                ' Either positive stock only or quantities at or below the number in T_NUM; the
                ' remaining choice adds no quantity clause.
                If RB_QTY_Greater_Zero.Checked = True Then
                    sql &= " and qty > 0 "
                ElseIf RB_QTY_Less_1.Checked = True Then
                    sql &= " and qty <= @Num "
                    searchParameters.Add(New SqlParameter("@Num", T_NUM.Text))
                End If

                ' Create SQL command
                Using cmd As New SqlCommand(sql, connection)
                    cmd.Parameters.AddRange(searchParameters.ToArray())

                    ' Create DataAdapter and DataTable
                    Dim adapter As New SqlDataAdapter(cmd)
                    Dim dt As New DataTable()

                    ' Fill DataTable with query results
                    adapter.Fill(dt)

                    ' Add Similarity column to DataTable
                    dt.Columns.Add("Similarity", GetType(Double))

                    ' Calculate similarity for each image in the DataTable
                    For Each row As DataRow In dt.Rows
                        ' Rows without a stored picture keep a null Similarity, which the 0.8
                        ' filter below does not select.
                        If IsDBNull(row("Image_DB")) Then Continue For
                        Dim dbImageBytes As Byte() = DirectCast(row("Image_DB"), Byte())
                        Using stream As New System.IO.MemoryStream(dbImageBytes)
                            Using dbImage As Image = Image.FromStream(stream)
                                Dim dbImageHash As String = GetImageHash(dbImage)
                                Dim similarity As Double = CalculateSimilarity(inputImageHash, dbImageHash)
                                row("Similarity") = similarity
                            End Using
                        End Using

                    Next

                    ' Filter image matches and get a DataTable containing images with similarity >= 0.8
                    Dim imageMatchesDataTable As DataTable = Nothing
                    ' A score of 0.8 allows at most 51 of the 256 hash characters to differ: 51
                    ' gives 1 - 51/256 ≈ 0.801, 52 gives ≈ 0.797.
                    Dim matchedRows As DataRow() = dt.Select("Similarity >= 0.8")
                    If matchedRows.Length > 0 Then
                        imageMatchesDataTable = matchedRows.CopyToDataTable()
                    Else
                        ' CopyToDataTable throws on an empty set, so an empty clone with the same
                        ' columns is bound instead, which also clears earlier results from the
                        ' grid.
                        imageMatchesDataTable = dt.Clone()
                    End If


                    ' Bind matching images DataTable to DataGridView
                    DG.DataSource = imageMatchesDataTable

                End Using
            End Using
        Else
            MessageBox.Show("Please select an image first.")
        End If
    End Sub

    ''' <summary>
    ''' Encodes the image as JPEG and returns the bytes.
    ''' </summary>
    Private Function ImageToByteArray(ByVal image As Image) As Byte()
        Using memoryStream As New IO.MemoryStream()
            image.Save(memoryStream, Drawing.Imaging.ImageFormat.Jpeg)
            Return memoryStream.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Builds a 256-character string of '0' and '1': the image is scaled to 16x16 and turned gray,
    ''' and each pixel, read left to right and top to bottom, becomes '1' when its gray level is 128
    ''' or more. Similar pictures give strings that differ in few places, which CalculateSimilarity
    ''' counts.
    ''' </summary>
    Private Function GetImageHash(ByVal image As Image) As String
        ' Resize the image to a small fixed size (e.g., 16x16)
        Using smallerImage As New Bitmap(image, New Size(16, 16))
            ' Convert the image to grayscale
            Using grayscaleImage As New Bitmap(16, 16)
                Using g As Graphics = Graphics.FromImage(grayscaleImage)
                    ' Each output channel receives 0.3 R + 0.59 G + 0.11 B, so red, green and blue
                    ' come out equal and alpha passes through; e.g. RGB (200, 100, 50) gives 60 +
                    ' 59 + 5.5 = 124.5.
                    Dim colorMatrix As New ColorMatrix(New Single()() _
                    {New Single() {0.3, 0.3, 0.3, 0, 0},
                        New Single() {0.59, 0.59, 0.59, 0, 0},
                        New Single() {0.11, 0.11, 0.11, 0, 0},
                        New Single() {0, 0, 0, 1, 0},
                        New Single() {0, 0, 0, 0, 1}})

                    Dim attributes As New ImageAttributes()
                    attributes.SetColorMatrix(colorMatrix)

                    g.DrawImage(smallerImage, New Rectangle(0, 0, 16, 16), 0, 0, smallerImage.Width, smallerImage.Height, _
                    GraphicsUnit.Pixel, attributes)
                End Using

                ' Calculate the perceptual hash
                Dim hash As New StringBuilder()
                For y As Integer = 0 To grayscaleImage.Height - 1
                    For x As Integer = 0 To grayscaleImage.Width - 1
                        Dim pixelColor As Color = grayscaleImage.GetPixel(x, y)
                        ' Averaging three equal channels returns the gray level itself; the
                        ' example above gives about 124, below 128, so that pixel contributes '0'.
                        Dim grayValue As Double = (CDbl(pixelColor.R) + CDbl(pixelColor.G) + CDbl(pixelColor.B)) / 3
                        hash.Append(If(grayValue < 128, "0", "1"))
                    Next
                Next

                Return hash.ToString()
            End Using
        End Using
    End Function


    ''' <summary>
    ''' Returns the share of matching positions: both hashes are walked in step, unequal characters
    ''' counted, and the count divided by hash1's length, e.g. 40 differences in 256 give 1 - 40/256
    ''' = 0.84375. Zip stops at the shorter string; hashes from GetImageHash are both 256 long.
    ''' </summary>
    Private Function CalculateSimilarity(ByVal hash1 As String, ByVal hash2 As String) As Double
        Dim distance As Integer = hash1.Zip(hash2, _
        Function(c1, c2) If(c1 = c2, 0, 1)).Sum()
        Dim maxDistance As Integer = hash1.Length
        Return 1 - (CDbl(distance) / CDbl(maxDistance))
    End Function

    ''' <summary>
    ''' Same rule for categories: only an exact active category name sets CT_ID; other text is kept.
    ''' </summary>
    Private Sub CB_S_Category_TextChanged(sender As Object, e As EventArgs) Handles CB_S_Category.TextChanged
        Try


            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_S_Category.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            ' No match empties CT_ID but keeps the typed text, unlike the SelectedIndexChanged
            ' handler, which clears both.
            If dt.Rows.Count > 0 Then
                CT_ID = DG_TEMP(0, 0).Value.ToString
            Else
                CT_ID = ""
            End If


        Catch ex As Exception
            ' Closing con here keeps a failed lookup from leaving the shared connection open,
            ' which would make the next Open throw.
            con.Close()
            CB_S_Category.Text = ""
            CT_ID = ""
        End Try
    End Sub

    ''' <summary>
    ''' This runs on every text change, so any text that is not an exact active supplier name,
    ''' including a partly typed one, is kept with S_ID empty.
    ''' </summary>
    Private Sub CB_Supplier_TextChanged(sender As Object, e As EventArgs) Handles CB_Supplier.TextChanged
        Try


            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = CB_Supplier.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            If dt.Rows.Count > 0 Then
                S_ID = DG_TEMP(0, 0).Value.ToString
            Else
                S_ID = ""
            End If

        Catch ex As Exception
            con.Close()
            ' Only an error clears the box; a name that simply does not match leaves the text as
            ' typed.
            CB_Supplier.Text = ""
            S_ID = ""
        End Try

    End Sub

    ''' <summary>
    ''' Disposes the form as it closes and then requests a garbage collection.
    ''' </summary>
    Private Sub Frm_Reports_Inventory_Catalog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        MyBase.Dispose()
        GC.Collect()
    End Sub
End Class
