' Opens a client's record for editing in Frm_Accounts_Client_New, opens a stone discount popup
' from the order lines, and drives the fast-sales button menu. Clicking a DG_FAST_HEADER cell
' stores its position in Header and Header_Row. Load_Grid_Main then loads the matching set of
' DA_FAST_SALES rows into DG_Menu as six columns of coloured buttons. Clicking a DG_Menu button
' rebuilds the same type and row numbers from those shared values and reads the Setup_Description
' id behind the button. That item is then sold either as an inventory item found by barcode, as a
' dynamic-priced item, or as a fixed-price service through Sell_Service. The shared con, cmd, adp
' and sql fields are reused by every query here, each opened and closed around its own call.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing happens while C_ID is empty; otherwise the client row is loaded into DG and copied
    ''' field by field into the client form, which is shown last.
    ''' </summary>
    Private Sub T_Client_Name_DoubleClick(sender As Object, e As EventArgs) Handles T_Client_Name.DoubleClick

        If C_ID <> "" Then

            ' ID is selected twice, so grid column 1 also holds the ID and every later index is
            ' shifted by one. The DG(n, 0) reads below depend on this exact column order: Name is
            ' 2, Fidelity_Discount 8, Image_File_Directory 19 and Wholesaler 26. Reordering the
            ' list means renumbering every read.
            sql = " select  ID,ID,Name ,Account_balance,mobile,email,address,Remarks,Fidelity_Discount,code,Groups,Mof, Block_Client,Reference,BDAY_FLAG,DOB,Ring_Size,Account_balance_Gold,
                Image_File_name,Image_File_Directory,country ,Skip_Bill
                ,Instagram, Town, State, PostCode, Wholesaler, Warehouse              
                from Clients where ID = @ID "

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim adt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(adt)
            con.Close()


            ' DG only serves as a holder for the single matched row, and all reads take row 0, so
            ' the code expects C_ID to match a client.
            DG.DataSource = adt

            Frm_Accounts_Client_New.B_Save1.Enabled = False
            Frm_Accounts_Client_New.B_Update1.Enabled = True
            Frm_Accounts_Client_New.B_Delete1.Enabled = True

            ' The discount label and box are hidden in both branches; only the fidelity checkbox
            ' differs. A stored discount of "0" or empty leaves it unchecked, while a value such
            ' as "5" checks it.
            If DG(8, 0).Value.ToString = "0" Or DG(8, 0).Value.ToString = "" Then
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
            ' The Receiver value tells the client form which caller opened it, as the gems popup
            ' below is told "Sales".
            Frm_Accounts_Client_New.Receiver = "Sales New"
            Frm_Accounts_Client_New.T_ID.Text = DG(1, 0).Value.ToString
            Frm_Accounts_Client_New.Client_ID = DG(1, 0).Value.ToString
            Frm_Accounts_Client_New.T_Name.Text = DG(2, 0).Value.ToString
            Frm_Accounts_Client_New.T_Mobile.Text = DG(4, 0).Value.ToString
            Frm_Accounts_Client_New.T_EMAIL.Text = DG(5, 0).Value.ToString
            Frm_Accounts_Client_New.T_Address.Text = DG(6, 0).Value.ToString
            Frm_Accounts_Client_New.T_Remarks.Text = DG(7, 0).Value.ToString
            Frm_Accounts_Client_New.T_Discount.Text = DG(8, 0).Value.ToString
            Frm_Accounts_Client_New.T_Code.Text = DG(9, 0).Value.ToString
            Frm_Accounts_Client_New.CB_Group.Text = DG(10, 0).Value.ToString

            ' Warehouse is read by column name rather than index, so it does not depend on the
            ' column order.
            Frm_Accounts_Client_New.CB_Warehouse.Text = DG("Warehouse", 0).Value.ToString
            Frm_Accounts_Client_New.T_MOF.Text = DG(11, 0).Value.ToString

            ' Flag columns count as set only when their trimmed text is exactly "1"; any other
            ' value, including DBNull (which gives empty text), clears the checkbox.
            If DG(12, 0).Value.ToString.Trim = "1" Then
                Frm_Accounts_Client_New.CB_Block_Client.Checked = True
            Else
                Frm_Accounts_Client_New.CB_Block_Client.Checked = False
            End If
            Frm_Accounts_Client_New.T_Reference.Text = DG(13, 0).Value.ToString

            If DG(14, 0).Value.ToString.Trim = "1" Then
                Frm_Accounts_Client_New.CB_Bday_Flag.Checked = True
            Else
                Frm_Accounts_Client_New.CB_Bday_Flag.Checked = False
            End If

            ' The "{0:d}" format renders the date of birth in the current culture's short date
            ' pattern; a null DOB formats as empty text.
            Frm_Accounts_Client_New.DTP_DOB.Text = String.Format("{0:d}", DG(15, 0).Value)
            Frm_Accounts_Client_New.T_Ring_Size.Text = DG(16, 0).Value.ToString
            Frm_Accounts_Client_New.File_Name = DG(18, 0).Value.ToString
            Frm_Accounts_Client_New.Directory = DG(19, 0).Value.ToString

            Frm_Accounts_Client_New.CB_Country.Text = DG(20, 0).Value.ToString

            ' The picture is loaded from the Image_File_Directory value; a missing or unreadable
            ' file is swallowed and the picture box is left as it was.
            Try
                Frm_Accounts_Client_New.PB_Gallery1.BackgroundImage = Image.FromFile(Frm_Accounts_Client_New.Directory)
                Frm_Accounts_Client_New.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            Catch
            End Try

            ' Me.Invoke runs the assignment synchronously on the form's own thread before the
            ' command below is built from sql.
            Me.Invoke(New FunctionCall(Sub() sql = "select ThumbImp from Clients where id =@ID ;"))
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            con.Open()
            Dim dataReader = cmd.ExecuteReader

            ' Each non-null ThumbImp value is read as a stream into a DPFP.Template and handed to
            ' the client form. A null column leaves the form's Template untouched.
            If dataReader.HasRows Then
                While dataReader.Read

                    If Not (dataReader.IsDBNull(0)) Then
                        Dim fp_dbt As DPFP.Template
                        fp_dbt = New DPFP.Template(dataReader.GetStream(0))
                        If fp_dbt IsNot Nothing Then
                            Frm_Accounts_Client_New.Template = fp_dbt
                        End If
                    End If
                End While
            End If

            con.Close()

            ' Skip_Bill, Wholesaler and the other flags follow the same rule: trimmed text "1"
            ' checks the box, anything else clears it.
            If DG(21, 0).Value.ToString.Trim = "1" Then
                Frm_Accounts_Client_New.CB_Skip_Bill.Checked = True
                Frm_Accounts_Client_New.CB_Skip_Bill.Checked = True
            Else
                Frm_Accounts_Client_New.CB_Skip_Bill.Checked = False
            End If

            Frm_Accounts_Client_New.T_Instagram.Text = DG(22, 0).Value.ToString
            Frm_Accounts_Client_New.T_TOWN.Text = DG(23, 0).Value.ToString
            Frm_Accounts_Client_New.T_STATE.Text = DG(24, 0).Value.ToString
            Frm_Accounts_Client_New.T_POSTCODE.Text = DG(25, 0).Value.ToString

            If DG(26, 0).Value.ToString.Trim = "1" Then
                Frm_Accounts_Client_New.CB_Wholesaler.Checked = True
            Else
                Frm_Accounts_Client_New.CB_Wholesaler.Checked = False
            End If

            ' Show is called only after every field, the image and the template are set, so the
            ' form opens already filled.
            Frm_Accounts_Client_New.Show()

        End If

    End Sub

    ''' <summary>
    ''' Opens the gems discount popup for the selected order line, carrying its ID, diamond weight,
    ''' unit price and total price.
    ''' </summary>
    Private Sub DG_Details_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentDoubleClick
        Try


            ' The last grid row is excluded, and only lines whose Item_Type is "STONE" open the
            ' popup. Any exception, such as having no selected row, is swallowed and the click
            ' does nothing.
            If DG_Details.SelectedRows(0).Index <> DG_Details.RowCount - 1 And DG_Details.Item("Item_Type", DG_Details.SelectedRows(0).Index).Value.ToString = "STONE" Then
                Frm_Popup_Gems_Discount.Receiver = "Sales"
                Frm_Popup_Gems_Discount.ID = DG_Details.Item("ID", DG_Details.SelectedRows(0).Index).Value.ToString
                Frm_Popup_Gems_Discount.T_Total_Carats.Text = DG_Details.Item("Weight_Diamond_A", DG_Details.SelectedRows(0).Index).Value.ToString
                Frm_Popup_Gems_Discount.T_Old_Price.Text = DG_Details.Item("Unit_Price", DG_Details.SelectedRows(0).Index).Value.ToString
                Frm_Popup_Gems_Discount.T_Total_Price.Text = DG_Details.Item("TOTAL_PRICE", DG_Details.SelectedRows(0).Index).Value.ToString
                Frm_Popup_Gems_Discount.Show()

            End If
        Catch
        End Try

    End Sub

#Region "Fast Sales"
    Private Sub DG_FAST_HEADER_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_FAST_HEADER.CellClick
        ' Header and Header_Row are the 1-based column and row of the clicked header cell;
        ' Load_Grid_Main and DG_Menu_CellClick both derive the menu type from them.
        Header = DG_FAST_HEADER.CurrentCell.ColumnIndex + 1
        Header_Row = DG_FAST_HEADER.CurrentCell.RowIndex + 1
        ' The highlight colours are applied to the row 0 cell of the clicked column, whichever row
        ' was clicked.
        DG_FAST_HEADER.Item(DG_FAST_HEADER.CurrentCell.ColumnIndex, 0).Style.SelectionBackColor = Color.FromArgb(49, 109, 144)
        DG_FAST_HEADER.Item(DG_FAST_HEADER.CurrentCell.ColumnIndex, 0).Style.SelectionForeColor = Color.White
        Load_Grid_Main()
    End Sub
    ''' <summary>
    ''' Rebuilds DG_Menu from the DA_FAST_SALES rows of the current type and colours each button
    ''' from its Setup_Description colours.
    ''' </summary>
    Sub Load_Grid_Main()

        ' Clearing the columns first lets the new DataSource generate a fresh column set instead
        ' of mixing with the previous one.
        DG_Menu.Columns.Clear()
        Dim Fast_Flag As Integer
        ' The header grid is numbered as if it were 7 columns wide. For example, column 3 on
        ' header row 2 gives 3 + (2 - 1) * 7 = 10, which becomes the type filter.
        Fast_Flag = CInt(Header) + ((CInt(Header_Row) - 1) * 7)

        ' Each ColN chooses whether button column N is coloured from its fore/back pair or filled
        ' with an image. With all six set to "Text", the loop takes the colour branches.
        Col1 = "Text"
        Col2 = "Text"
        Col3 = "Text"
        Col4 = "Text"
        Col5 = "Text"
        Col6 = "Text"


        ' The six left joins keep every DA_FAST_SALES row, with an empty button where a c1 to c6
        ' id has no Setup_Description match. Columns 0 to 5 are the button texts, and columns 6 to 17 are
        ' the fore and back colour pairs of those six buttons in order.
        sql = " SELECT SD1.Description,SD2.Description,SD3.Description,SD4.Description,
        SD5.Description,SD6.Description,
        sd1.fore_Color,Sd1.Back_color,sd2.fore_Color,Sd2.Back_color,sd3.fore_Color,Sd3.Back_color,
        sd4.fore_Color,
        Sd4.Back_color,sd5.fore_Color,Sd5.Back_color,sd6.fore_Color,Sd6.Back_color
        FROM DA_FAST_SALES DA LEFT JOIN setup_description SD1 ON sd1.id=c1 LEFT JOIN setup_description SD2 ON sd2.id=c2
        LEFT JOIN setup_description SD3 ON sd3.id=c3 LEFT JOIN setup_description SD4 ON sd4.id=c4
        LEFT JOIN setup_description SD5 ON sd5.id=c5 LEFT JOIN setup_description SD6 ON sd6.id=c6
        where type=@Type order by row asc "

        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Type", CStr(Fast_Flag))
        adp = New SqlDataAdapter(cmd)
        Dim adt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(adt)
        con.Close()

        DG_Menu.DataSource = adt

        ' Only the six description columns are shown as buttons, each 200 pixels wide.
        DG_Menu.Columns.Item(0).Width = "200"
        DG_Menu.Columns.Item(1).Width = "200"
        DG_Menu.Columns.Item(2).Width = "200"
        DG_Menu.Columns.Item(4).Width = "200"
        DG_Menu.Columns.Item(5).Width = "200"
        DG_Menu.Columns.Item(3).Width = "200"


        ' Columns 6 to 17 only feed Get_Color in the loop below, so they stay hidden.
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
        ' Clearing the automatic first selection keeps the first button from looking pressed after
        ' a reload.
        If DG_Menu.SelectedCells.Count > 0 Then DG_Menu.SelectedCells(0).Selected = False

        Try

            ' Exactly ten rows are styled. If the type has fewer rows, indexing the missing row
            ' throws and the Catch silently stops the styling there; any rows past the tenth keep
            ' default styling.
            For i As Short = 0 To 9
                DG_Menu.Rows.Item(i).Height = "80"
                If Col1 = "Text" Then
                    ' Button column k takes its fore colour from hidden column 6 + 2k and its back
                    ' colour from 7 + 2k, passed through Get_Color.
                    DG_Menu.Item(0, i).Style.ForeColor = Get_Color(DG_Menu(6, i).Value.ToString)
                    DG_Menu.Item(0, i).Style.BackColor = Get_Color(DG_Menu(7, i).Value.ToString)
                Else
                    DG_Menu.Rows(i).Cells(0).Value = Image.FromFile(DG_Menu(19, i).Value.ToString.Trim)
                    CType(DG_Menu.Columns(0), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If

                If Col2 = "Text" Then
                    DG_Menu.Item(1, i).Style.ForeColor = Get_Color(DG_Menu(8, i).Value.ToString)
                    DG_Menu.Item(1, i).Style.BackColor = Get_Color(DG_Menu(9, i).Value.ToString)
                Else
                    DG_Menu.Rows(i).Cells(1).Value = Image.FromFile(DG_Menu(21, i).Value.ToString.Trim)
                    CType(DG_Menu.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If

                If Col3 = "Text" Then
                    DG_Menu.Item(2, i).Style.ForeColor = Get_Color(DG_Menu(10, i).Value.ToString)
                    DG_Menu.Item(2, i).Style.BackColor = Get_Color(DG_Menu(11, i).Value.ToString)
                Else
                    Dim kk As String
                    kk = DG_Menu(23, i).Value.ToString.Trim

                    DG_Menu.Rows(i).Cells(2).Value = Image.FromFile(DG_Menu(23, i).Value.ToString.Trim)
                    CType(DG_Menu.Columns(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If

                If Col4 = "Text" Then
                    DG_Menu.Item(3, i).Style.ForeColor = Get_Color(DG_Menu(12, i).Value.ToString)
                    DG_Menu.Item(3, i).Style.BackColor = Get_Color(DG_Menu(13, i).Value.ToString)
                Else
                    DG_Menu.Rows(i).Cells(3).Value = Image.FromFile(DG_Menu(25, i).Value.ToString.Trim)
                    CType(DG_Menu.Columns(3), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If

                If Col5 = "Text" Then
                    DG_Menu.Item(4, i).Style.ForeColor = Get_Color(DG_Menu(14, i).Value.ToString)
                    DG_Menu.Item(4, i).Style.BackColor = Get_Color(DG_Menu(15, i).Value.ToString)
                Else
                    DG_Menu.Rows(i).Cells(4).Value = Image.FromFile(DG_Menu(27, i).Value.ToString.Trim)
                    CType(DG_Menu.Columns(4), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If


                If Col6 = "Text" Then
                    DG_Menu.Item(5, i).Style.ForeColor = Get_Color(DG_Menu(16, i).Value.ToString)
                    DG_Menu.Item(5, i).Style.BackColor = Get_Color(DG_Menu(17, i).Value.ToString)
                Else
                    DG_Menu.Rows(i).Cells(5).Value = Image.FromFile(DG_Menu(29, i).Value.ToString.Trim)
                    CType(DG_Menu.Columns(5), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If


            Next


        Catch
        End Try


        ' The menu is resized to a fixed 1350 by 240 after every load, whatever the number of
        ' rows.
        DG_Menu.Width = "1350"
        DG_Menu.Height = "240"

    End Sub
    ''' <summary>
    ''' Sells the item behind the clicked fast-sales button.
    ''' </summary>
    Private Sub DG_Menu_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Menu.CellClick

        ' Clicks on the eleventh row (index 10) are ignored.
        If DG_Menu.CurrentCell.RowIndex + 1 <> 11 Then

            ' When Frm_Main marks the sales source as mandatory, no button can be used until
            ' CB_Source has text.
            If CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
                Cls_Other_Functions.LocalizedMsgBox("Sales Source is mandatory!")
                Exit Sub
            End If
            Column = DG_Menu.CurrentCell.ColumnIndex + 1
            ' DA_FAST_SALES row numbers run across types, each type owning a block of ten. For
            ' type 10 with the third row clicked, Row = 3 + (10 * 10 - 10) = 93. The type is
            ' recomputed from Header and Header_Row, so these must still match the menu that is
            ' loaded.
            Row = DG_Menu.CurrentCell.RowIndex + 1 + (((CInt(Header) + ((CInt(Header_Row) - 1) * 7)) * 10) - 10)


            Try
                ' Column is 1 to 6 and picks which of c1 to c6 holds the Setup_Description id of
                ' the clicked button.
                If Column = "1" Then
                    sql = " select c1 from da_fast_sales where row =@Row and type =@Type"
                ElseIf Column = "2" Then
                    sql = " select c2 from da_fast_sales where row =@Row and type =@Type"
                ElseIf Column = "3" Then
                    sql = " select c3 from da_fast_sales where row =@Row and type =@Type"
                ElseIf Column = "4" Then
                    sql = " select c4 from da_fast_sales where row =@Row and type =@Type"
                ElseIf Column = "5" Then
                    sql = " select c5 from da_fast_sales where row =@Row and type =@Type"
                ElseIf Column = "6" Then
                    sql = " select c6 from da_fast_sales where row =@Row and type =@Type"
                End If
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Row", Row)
                cmd.Parameters.AddWithValue("@Type", CStr(CInt(Header) + ((CInt(Header_Row) - 1) * 7)))
                adp = New SqlDataAdapter(cmd)
                Dim adt2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(adt2)
                con.Close()

                Dim aa As String
                aa = adt2.Rows.Count
                ' Service_ID comes from the first matching row. When there is no row or the query
                ' fails, the Catch sets it to empty, which the next check treats as no button.
                Service_ID = adt2.Rows(0).ItemArray(0).ToString.Trim
            Catch
                Service_ID = ""
            End Try

            ' An empty or "0" id means the button has no item assigned, so the click does nothing.
            If Service_ID <> "" And Service_ID <> "0" Then


                ' The ItemArray indexes below follow this select order: 0 Link_Stock, 1 Barcode, 2
                ' Description, 3 Cost_Price, 4 Selling_Price, 5 VAT_Percentage.
                sql = " Select Link_Stock,Barcode,Description,Cost_Price,Selling_Price,VAT_Percentage,Dynamic_Pricing
                        From Setup_Description Where id =@ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", Service_ID)
                adp = New SqlDataAdapter(cmd)
                Dim adt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(adt)
                con.Close()

                If adt.Rows.Count > 0 Then

                    Dynamic_Pricing = adt.Rows(0).Item("Dynamic_Pricing").ToString.Trim

                    ' A Link_Stock of "1" marks an inventory item. Its barcode is searched through
                    ' Search_Jewelry_Inventory as if typed into T_S_Barcode, and a DG_Main count
                    ' of exactly one row is treated as not found.
                    If adt.Rows(0).ItemArray(0).ToString.Trim = "1" Then
                        T_S_Barcode.Text = adt.Rows(0).ItemArray(1).ToString.Trim
                        Search_Jewelry_Inventory()
                        If DG_Main.Rows.Count = 1 Then
                            Cls_Other_Functions.LocalizedMsgBox("Item does not exist in Inventory")
                            Exit Sub
                        Else
                            DG_Main.Rows.Item(0).Selected = True
                            ' The first result is selected and DG_Main_CellContentClick is called
                            ' with Nothing for both arguments. That handler must therefore work
                            ' from the selected row alone.
                            DG_Main_CellContentClick(Nothing, Nothing)
                            T_S_Barcode.Clear()
                            ' P_Bulk is shown when Item_Type is "Bulk" after the row click handler
                            ' has run.
                            If Item_Type = "Bulk" Then
                                P_Bulk.Visible = True
                            End If

                        End If

                    Else

                        ' Items not linked to stock get a Stock_Id of 0.
                        Stock_Id = 0

                        ' A dynamic-priced item is not added here. Barcode becomes "OTHER", the
                        ' VAT rate is kept, and P_Dynamic_Pricing is shown for the price to be
                        ' entered.
                        If Dynamic_Pricing Then

                            Barcode = "OTHER"

                            P_Dynamic_Pricing.Visible = True

                            VAT_Percentage = adt.Rows(0).ItemArray(5).ToString.Trim

                        Else

                            ' A fixed-price service is marked with the "SERVICE" barcode and
                            ' carries its description, cost, selling price and VAT from
                            ' Setup_Description.
                            Barcode = "SERVICE"

                            Stock_Description = adt.Rows(0).ItemArray(2).ToString.Trim
                            Cost_Price = adt.Rows(0).ItemArray(3).ToString.Trim
                            Price = adt.Rows(0).ItemArray(4).ToString.Trim
                            VAT_Percentage = adt.Rows(0).ItemArray(5).ToString.Trim

                            ' With CB_Stop_Sales_TAX checked, the service is sold at a VAT of "0"
                            ' whatever rate is stored.
                            If CB_Stop_Sales_TAX.Checked Then
                                VAT_Percentage = "0"
                            End If

                            ' Service_Item_Flag and every field above are set before Sell_Service
                            ' is called.
                            Service_Item_Flag = "1"
                            Sell_Service()


                        End If


                    End If

                End If

            End If

        End If

    End Sub
#End Region


End Class
