' Handles the client and fast-sale parts of the quotation and order form: loading a client into
' the client editing form, opening the stone discount popup, showing a page of fast-sale buttons,
' and turning a button click into an inventory lookup or a service sale. Every method reuses the
' shared sql, cmd, adp and con fields, opening con for one query and closing it before the next.
' DG_FAST_HEADER_CellClick stores Header and Header_Row, and both Load_Grid_Main and
' DG_Menu_CellClick read them to get the page number. A click in DG_Menu therefore only finds the
' right stored button after a header cell has chosen the page. Fixed-price buttons end in
' Sell_Service, while stock-linked buttons go through Search_Jewelry_Inventory and the DG_Main
' click handler.
Imports System.Data.SqlClient
Imports System.IO
Imports DPFP
Imports DPFP.Capture
Imports DPFP.Processing

Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form


    '''''''''''''''''''''''''''''''''''''''''''''''''''''  Fingerprint'''''''''''''''''''' 

    'Grid Main`

    Private Sub T_Client_Name_DoubleClick(sender As Object, e As EventArgs) Handles T_Client_Name.DoubleClick
        ' Without a selected client there is nothing to load, and C_ID is also the key for the
        ' fingerprint lookup further down.
        If C_ID = "" Then Exit Sub
        ' ID is selected twice, so the grid columns follow the select list by position: ID at 1,
        ' Name at 2, Fidelity_Discount at 8, and so on up to Wholesaler at 26. Warehouse is read
        ' by name instead. Changing the select list shifts every numeric index read below.
        sql = " select  ID,ID,Name ,Account_balance,mobile,email,address,Remarks,Fidelity_Discount,code,Groups,Mof, Block_Client,Reference,BDAY_FLAG,DOB,Ring_Size,Account_balance_Gold,
                Image_File_name,Image_File_Directory,country ,Skip_Bill
                ,Instagram, Town, State, PostCode, Wholesaler, Warehouse          
                from Clients where ID = @ID "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", C_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As DataTable = New DataTable
        ' The shared connection is opened only for this fill and closed again, because the
        ' fingerprint query below opens it a second time.
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        ' Row 0 of DG is the source for every field copied below. An ID with no match leaves no
        ' row 0, and the first DG.Item read then throws.
        DG.DataSource = dt1
        '''''''''''''''''''''' Save Button- Update Button - Delete Button
        Frm_Accounts_Client_New.B_Save1.Enabled = False
        Frm_Accounts_Client_New.B_Update1.Enabled = True
        Frm_Accounts_Client_New.B_Delete1.Enabled = True
        ' Only the checkbox follows the stored discount. A value of 0 or empty clears it and any
        ' other value checks it, while the discount label and box stay hidden in both cases.
        If DG.Item(8, 0).Value.ToString = "0" Or DG.Item(8, 0).Value.ToString = "" Then
            Frm_Accounts_Client_New.L_Discount.Visible = False
            Frm_Accounts_Client_New.T_Discount.Visible = False
            Frm_Accounts_Client_New.CB_Fidelity.Checked = False
        Else
            Frm_Accounts_Client_New.L_Discount.Visible = False
            Frm_Accounts_Client_New.T_Discount.Visible = False
            Frm_Accounts_Client_New.CB_Fidelity.Checked = True
        End If
        Frm_Accounts_Client_New.Text = "Accounts -> Client -> Update"
        Frm_Accounts_Client_New.L_Client_ID.Visible = True
        Frm_Accounts_Client_New.Receiver = "Sales New"


        Frm_Accounts_Client_New.T_ID.Text = DG.Item(1, 0).Value.ToString
        Frm_Accounts_Client_New.Client_ID = DG.Item(1, 0).Value.ToString
        Frm_Accounts_Client_New.T_Name.Text = DG.Item(2, 0).Value.ToString
        Frm_Accounts_Client_New.T_Mobile.Text = DG.Item(4, 0).Value.ToString
        Frm_Accounts_Client_New.T_EMAIL.Text = DG.Item(5, 0).Value.ToString
        Frm_Accounts_Client_New.T_Address.Text = DG.Item(6, 0).Value.ToString
        Frm_Accounts_Client_New.T_Remarks.Text = DG.Item(7, 0).Value.ToString
        Frm_Accounts_Client_New.T_Discount.Text = DG.Item(8, 0).Value.ToString
        Frm_Accounts_Client_New.T_Code.Text = DG.Item(9, 0).Value.ToString
        Frm_Accounts_Client_New.CB_Group.Text = DG.Item(10, 0).Value.ToString
        Frm_Accounts_Client_New.CB_Warehouse.Text = DG.Item("Warehouse", 0).Value.ToString
        Frm_Accounts_Client_New.T_MOF.Text = DG.Item(11, 0).Value.ToString
        ' Flag columns count as set only when their trimmed text is exactly "1". Any other value,
        ' including empty or NULL, clears the checkbox. The same rule is used for the birthday,
        ' skip-bill and wholesaler flags.
        If DG.Item(12, 0).Value.ToString.Trim = "1" Then
            Frm_Accounts_Client_New.CB_Block_Client.Checked = True
        Else
            Frm_Accounts_Client_New.CB_Block_Client.Checked = False
        End If
        Frm_Accounts_Client_New.T_Reference.Text = DG.Item(13, 0).Value.ToString
        If DG.Item(14, 0).Value.ToString.Trim = "1" Then
            Frm_Accounts_Client_New.CB_Bday_Flag.Checked = True
        Else
            Frm_Accounts_Client_New.CB_Bday_Flag.Checked = False
        End If
        ' "{0:d}" gives a short date in the current culture, and a NULL DOB gives an empty string.
        Frm_Accounts_Client_New.DTP_DOB.Text = String.Format("{0:d}", DG.Item(15, 0).Value)
        Frm_Accounts_Client_New.T_Ring_Size.Text = DG.Item(16, 0).Value.ToString
        Frm_Accounts_Client_New.File_Name = DG.Item(18, 0).Value.ToString
        Frm_Accounts_Client_New.Directory = DG.Item(19, 0).Value.ToString
        Frm_Accounts_Client_New.CB_Country.Text = DG.Item(20, 0).Value.ToString

        Try
            ' The image path is taken from Image_File_Directory, not the file name. A missing or
            ' unreadable file is swallowed by the empty Catch, which leaves the previous
            ' background in place.
            Frm_Accounts_Client_New.PB_Gallery1.BackgroundImage = Image.FromFile(Frm_Accounts_Client_New.Directory)
            Frm_Accounts_Client_New.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        Catch
        End Try

        'Fingerprint
        Dim thumbClientId As String = ""
        ' Invoke is synchronous, so sql and thumbClientId are both assigned before the command
        ' below is built. The fingerprint is looked up by C_ID, the client the details are for.
        Me.Invoke(New FunctionCall(Sub()
                                       sql = "select ThumbImp from Clients where id = @ID ;"
                                       thumbClientId = C_ID
                                   End Sub))

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", thumbClientId)
        con.Open()
        Dim reader As SqlDataReader
        reader = cmd.ExecuteReader
        ' Each non-NULL ThumbImp overwrites Template, so the client form keeps the last one read.
        ' A NULL value leaves whatever Template the form already had.
        If reader.HasRows Then
            While (reader.Read)
                If reader.IsDBNull(0) = False Then
                    Dim fingerprintTemplate As New DPFP.Template(reader.GetStream(0))
                    If Not fingerprintTemplate Is Nothing Then
                        '' Stored template in database is presented in binary stream format. 
                        '' Constructing DPFP template from serialized data (binary stream).
                        Frm_Accounts_Client_New.Template = fingerprintTemplate
                    End If
                End If
            End While
        End If
        con.Close()
        ''''''''''''''''''''''''''''

        If DG.Item(21, 0).Value.ToString.Trim = "1" Then
            Frm_Accounts_Client_New.CB_Skip_Bill.Checked = True
            Frm_Accounts_Client_New.CB_Skip_Bill.Checked = True
        Else
            Frm_Accounts_Client_New.CB_Skip_Bill.Checked = False
        End If
        Frm_Accounts_Client_New.T_Instagram.Text = DG.Item(22, 0).Value.ToString
        Frm_Accounts_Client_New.T_TOWN.Text = DG.Item(23, 0).Value.ToString
        Frm_Accounts_Client_New.T_STATE.Text = DG.Item(24, 0).Value.ToString
        Frm_Accounts_Client_New.T_POSTCODE.Text = DG.Item(25, 0).Value.ToString
        If DG.Item(26, 0).Value.ToString.Trim = "1" Then
            Frm_Accounts_Client_New.CB_Wholesaler.Checked = True
        Else
            Frm_Accounts_Client_New.CB_Wholesaler.Checked = False
        End If
        ' Show comes last, so the form opens with every field and the fingerprint template already
        ' filled in.
        Frm_Accounts_Client_New.Show()


    End Sub

    Private Sub DG_Details_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentDoubleClick

        Try
            ' The last grid row is never handled, and only rows whose Item_Type is exactly "STONE"
            ' open the popup. SelectedRows(0) throws when no row is selected, and the empty Catch
            ' then ignores the click.
            If Not DG_Details.SelectedRows(0).Index = DG_Details.RowCount - 1 And DG_Details.Item("Item_Type", DG_Details.SelectedRows(0).Index).Value.ToString = "STONE" Then


                ' The popup is told it serves a quotation and gets the line ID, carat weight, unit
                ' price and total price of the selected row.
                Frm_Popup_Gems_Discount.Receiver = "Quotation"
                Frm_Popup_Gems_Discount.ID = DG_Details.Item("ID", DG_Details.SelectedRows(0).Index).Value.ToString
                Frm_Popup_Gems_Discount.T_Total_Carats.Text = DG_Details.Item("Weight_Diamond_A", DG_Details.SelectedRows(0).Index).Value.ToString
                Frm_Popup_Gems_Discount.T_Old_Price.Text = DG_Details.Item("Unit_Price", DG_Details.SelectedRows(0).Index).Value.ToString
                Frm_Popup_Gems_Discount.T_Total_Price.Text = DG_Details.Item("TOTAL_PRICE", DG_Details.SelectedRows(0).Index).Value.ToString
                Frm_Popup_Gems_Discount.Show()

            End If

        Catch
        End Try

    End Sub


    Private Sub DG_FAST_HEADER_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_FAST_HEADER.CellClick

        ' Both values are stored one-based. Load_Grid_Main and DG_Menu_CellClick combine them into
        ' the page number.
        Header = DG_FAST_HEADER.CurrentCell.ColumnIndex + 1
        Header_Row = DG_FAST_HEADER.CurrentCell.RowIndex + 1

        ' The highlight goes on row 0 of the clicked column, whichever header row was clicked.
        DG_FAST_HEADER.Item(DG_FAST_HEADER.CurrentCell.ColumnIndex, 0).Style.SelectionBackColor = Color.FromArgb(49, 109, 144)
        DG_FAST_HEADER.Item(DG_FAST_HEADER.CurrentCell.ColumnIndex, 0).Style.SelectionForeColor = Color.White
        Load_Grid_Main()
    End Sub

    ''' <summary>
    ''' Rebuilds DG_Menu with the button captions and colors of the page chosen through the header
    ''' grid.
    ''' </summary>
    Public Sub Load_Grid_Main()
        DG_Menu.Columns.Clear()
        ' Each header row holds seven pages, so header row 2, column 3 gives 3 + 7 × 1 = 10.
        Dim Row As Integer = CInt(Header) + 7 * (CInt(Header_Row) - 1)
        ' All six columns are set to text here, so the loop below always takes the color branch
        ' and never the image branch.
        Col1 = "Text"
        Col2 = "Text"
        Col3 = "Text"
        Col4 = "Text"
        Col5 = "Text"
        Col6 = "Text"


        ' Left joins keep a menu row whose c1 to c6 id has no setup_description match, with an
        ' empty button, so the grid rows stay in line with the stored row numbers the click uses.
        sql = " SELECT SD1.Description,SD2.Description,SD3.Description,SD4.Description,
        SD5.Description,SD6.Description,
        sd1.fore_Color,Sd1.Back_color,sd2.fore_Color,Sd2.Back_color,sd3.fore_Color,Sd3.Back_color,
        sd4.fore_Color,
        Sd4.Back_color,sd5.fore_Color,Sd5.Back_color,sd6.fore_Color,Sd6.Back_color
        FROM DA_FAST_SALES DA LEFT JOIN setup_description SD1 ON sd1.id=c1 LEFT JOIN setup_description SD2 ON sd2.id=c2
        LEFT JOIN setup_description SD3 ON sd3.id=c3 LEFT JOIN setup_description SD4 ON sd4.id=c4
        LEFT JOIN setup_description SD5 ON sd5.id=c5 LEFT JOIN setup_description SD6 ON sd6.id=c6
        where type='" & Row & "' order by row asc "


        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' Result columns 0 to 5 are the six button captions. Columns 6 to 17 are the fore and back
        ' color pairs for them, and these are hidden after binding.
        DG_Menu.DataSource = dt
        DG_Menu.Columns.Item(0).Width = "200"
        DG_Menu.Columns.Item(1).Width = "200"
        DG_Menu.Columns.Item(2).Width = "200"
        DG_Menu.Columns.Item(4).Width = "200"
        DG_Menu.Columns.Item(5).Width = "200"
        DG_Menu.Columns.Item(3).Width = "200"
        DG_Menu.Columns.Item(6).Visible = False
        DG_Menu.Columns.Item(7).Visible = False
        DG_Menu.Columns.Item(8).Visible = False
        DG_Menu.Columns.Item(9).Visible = False
        DG_Menu.Columns.Item(10).Visible = False
        DG_Menu.Columns.Item(11).Visible = False
        DG_Menu.Columns.Item(12).Visible = False
        DG_Menu.Columns.Item(13).Visible = False
        DG_Menu.Columns.Item(14).Visible = False
        DG_Menu.Columns.Item(15).Visible = False
        DG_Menu.Columns.Item(16).Visible = False
        DG_Menu.Columns.Item(17).Visible = False
        ' Clearing the first selected cell keeps the grid from showing a highlighted button right
        ' after binding.
        If DG_Menu.SelectedCells.Count > 0 Then DG_Menu.SelectedCells(0).Selected = False

        Try
            ' Ten rows are styled per page. Caption column k takes its fore color from column 6 +
            ' 2k and its back color from column 7 + 2k; for example, column 2 uses columns 10 and
            ' 11. If the page has fewer than ten rows, Rows(I) throws and the Catch stops the
            ' styling there.
            For I As Int16 = 0 To 9
                DG_Menu.Rows(I).Height = "80"

                If Col1 = "Text" Then
                    DG_Menu.Item(0, I).Style.ForeColor = Get_Color(DG_Menu.Item(6, I).Value.ToString)
                    DG_Menu.Item(0, I).Style.BackColor = Get_Color(DG_Menu.Item(7, I).Value.ToString)
                Else
                    DG_Menu.Rows(I).Cells(0).Value = Image.FromFile(DG_Menu.Item(19, I).Value.ToString.Trim)
                    CType(DG_Menu.Columns(0), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If

                If Col2 = "Text" Then
                    DG_Menu.Item(1, I).Style.ForeColor = Get_Color(DG_Menu.Item(8, I).Value.ToString)
                    DG_Menu.Item(1, I).Style.BackColor = Get_Color(DG_Menu.Item(9, I).Value.ToString)
                Else
                    DG_Menu.Rows(I).Cells(1).Value = Image.FromFile(DG_Menu.Item(21, I).Value.ToString.Trim)
                    CType(DG_Menu.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If

                If Col3 = "Text" Then
                    DG_Menu.Item(2, I).Style.ForeColor = Get_Color(DG_Menu.Item(10, I).Value.ToString)
                    DG_Menu.Item(2, I).Style.BackColor = Get_Color(DG_Menu.Item(11, I).Value.ToString)
                Else
                    DG_Menu.Rows(I).Cells(2).Value = Image.FromFile(DG_Menu.Item(23, I).Value.ToString.Trim)
                    CType(DG_Menu.Columns(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If

                If Col4 = "Text" Then
                    DG_Menu.Item(3, I).Style.ForeColor = Get_Color(DG_Menu.Item(12, I).Value.ToString)
                    DG_Menu.Item(3, I).Style.BackColor = Get_Color(DG_Menu.Item(13, I).Value.ToString)
                Else
                    DG_Menu.Rows(I).Cells(3).Value = Image.FromFile(DG_Menu.Item(25, I).Value.ToString.Trim)
                    CType(DG_Menu.Columns(3), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If

                If Col5 = "Text" Then
                    DG_Menu.Item(4, I).Style.ForeColor = Get_Color(DG_Menu.Item(14, I).Value.ToString)
                    DG_Menu.Item(4, I).Style.BackColor = Get_Color(DG_Menu.Item(15, I).Value.ToString)
                Else
                    DG_Menu.Rows(I).Cells(4).Value = Image.FromFile(DG_Menu.Item(27, I).Value.ToString.Trim)
                    CType(DG_Menu.Columns(4), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If

                If Col6 = "Text" Then
                    DG_Menu.Item(5, I).Style.ForeColor = Get_Color(DG_Menu.Item(16, I).Value.ToString)
                    DG_Menu.Item(5, I).Style.BackColor = Get_Color(DG_Menu.Item(17, I).Value.ToString)
                Else
                    DG_Menu.Rows(I).Cells(5).Value = Image.FromFile(DG_Menu.Item(29, I).Value.ToString.Trim)
                    CType(DG_Menu.Columns(5), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
            Next I
        Catch

        End Try
        ' The grid size is set after the Try, so it still applies when styling stops early.
        DG_Menu.Width = "1350"
        DG_Menu.Height = "240"

    End Sub

    Private Sub DG_Menu_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Menu.CellClick
        ' The eleventh row, index 10, is ignored; only the ten button rows of a page respond.
        If DG_Menu.CurrentCell.RowIndex + 1 = 11 Then Exit Sub
        ' When Frm_Main requires a sales source, nothing is added until CB_Source has text.
        If CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
            Call LocalizedMsgBox("Sales Source is mandatory!")
            Exit Sub
        End If
        Column = DG_Menu.CurrentCell.ColumnIndex + 1
        ' The stored row is the clicked row + 1 + page × 10 − 10, so page p owns rows (p − 1) × 10
        ' + 1 to p × 10. For example, page 10, third row gives 3 + 100 − 10 = 93.
        Row = DG_Menu.CurrentCell.RowIndex + 1 + ((CInt(Header) + 7 * (CInt(Header_Row) - 1)) * 10 - 10)
        Try
            ' The clicked column picks which of c1 to c6 holds the Setup_Description id for that
            ' button.
            If Column = "1" Then
                sql = " select c1 from da_fast_sales where row ='" & Row & "' and type ='" & CInt(Header) + 7 * (CInt(Header_Row) - 1) & "'"
            ElseIf Column = "2" Then
                sql = " select c2 from da_fast_sales where row ='" & Row & "' and type ='" & CInt(Header) + 7 * (CInt(Header_Row) - 1) & "'"
            ElseIf Column = "3" Then
                sql = " select c3 from da_fast_sales where row ='" & Row & "' and type ='" & CInt(Header) + 7 * (CInt(Header_Row) - 1) & "'"
            ElseIf Column = "4" Then
                sql = " select c4 from da_fast_sales where row ='" & Row & "' and type ='" & CInt(Header) + 7 * (CInt(Header_Row) - 1) & "'"
            ElseIf Column = "5" Then
                sql = " select c5 from da_fast_sales where row ='" & Row & "' and type ='" & CInt(Header) + 7 * (CInt(Header_Row) - 1) & "'"
            ElseIf Column = "6" Then
                sql = " select c6 from da_fast_sales where row ='" & Row & "' and type ='" & CInt(Header) + 7 * (CInt(Header_Row) - 1) & "'"
            End If
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Dim i As String = dt.Rows.Count
            ' When no row matches, Rows(0) throws and the Catch sets Service_ID to empty. An empty
            ' or "0" id means the button holds no item, and the click ends.
            Service_ID = dt.Rows(0).ItemArray(0).ToString.Trim
        Catch
            Service_ID = ""
        End Try

        If Service_ID = "" Or Service_ID = "0" Then Exit Sub

        ' The item behind the button is loaded by its id, and the click ends if no row is found.
        sql = " Select Link_Stock,Barcode,Description,Cost_Price,Selling_Price,VAT_Percentage,Dynamic_Pricing
                        From Setup_Description Where id = @ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", Service_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt00 As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt00)
        con.Close()

        If Not dt00.Rows.Count > 0 Then Exit Sub
        ' Dynamic_Pricing is empty, which counts as fixed pricing, or text that CBool accepts, such as True, False or a number.
        Dynamic_Pricing = dt00.Rows(0).Item("Dynamic_Pricing").ToString.Trim

        ' Items with Link_Stock "1" are sold from inventory. Their barcode is put in the search
        ' box and Search_Jewelry_Inventory fills DG_Main.
        If dt00.Rows(0).ItemArray(0).ToString.Trim = "1" Then  ''Linked With Stock'

            T_S_Barcode.Text = dt00.Rows(0).ItemArray(1).ToString.Trim
            Search_Jewelry_Inventory()
            ' A DG_Main holding a single row is taken to mean the barcode matched nothing.
            If DG_Main.Rows.Count = 1 Then
                Call LocalizedMsgBox("Item does not exist in Inventory")
                Exit Sub
            End If
            DG_Main.Rows(0).Selected = 1
            ' The content-click handler is called directly with Nothing for sender and arguments,
            ' so it acts as if the first row had been clicked. The barcode box is cleared
            ' afterwards.
            Me.DG_Main_CellContentClick(Nothing, Nothing)
            T_S_Barcode.Clear()

            ' Item_Type is read as it stands after that handler, and "Bulk" shows the bulk panel.
            If Item_Type = "Bulk" Then
                P_Bulk.Visible = 1
            End If

        Else  ''Not Linked With Stock
            ' Items not linked to stock carry Stock_Id 0 and a marker Barcode instead of an
            ' inventory barcode.
            Stock_Id = 0
            ' AndAlso keeps CBool from being called on an empty value, which it cannot convert.
            If Dynamic_Pricing <> "" AndAlso CBool(Dynamic_Pricing) Then  ''Dynamic Pricing'
                Barcode = "OTHER"
                ' On the dynamic path only the VAT rate is taken from the row, and Sell_Service is
                ' not called here.
                P_Dynamic_Pricing.Visible = True
                VAT_Percentage = dt00.Rows(0).ItemArray(5).ToString.Trim
            Else  ''Fixed Pricing'
                ' On the fixed-price path Sell_Service runs only after the description, prices,
                ' VAT and Service_Item_Flag are all set. The VAT is forced to "0" when Stop Sales
                ' Tax is checked.
                Barcode = "SERVICE"
                Stock_Description = dt00.Rows(0).ItemArray(2).ToString.Trim
                Cost_Price = dt00.Rows(0).ItemArray(3).ToString.Trim
                Price = dt00.Rows(0).ItemArray(4).ToString.Trim
                VAT_Percentage = dt00.Rows(0).Item("VAT_Percentage").ToString.Trim
                If CB_Stop_Sales_TAX.Checked Then VAT_Percentage = "0"

                Service_Item_Flag = "1"
                Sell_Service()
            End If
        End If

    End Sub

End Class
