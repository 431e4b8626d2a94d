' Handlers for the consignment order form. They text a client, search jewelry or gem stock into
' DG_Main, fill Z_Barcode_Return for printing, edit a detail line's description, and load a client
' into the client editor. Every method shares the form-level sql, cmd, adp and con fields, opening
' con just before each command and closing it right after, so the connection must be closed on
' entry. RB_Check and B_Search_Click read the same two radio buttons: one picks which panels show,
' the other picks which inventory query runs.
Imports System.Data.SqlClient


Partial Public Class Frm_Operations_Consignment_Order

    ''' <summary>
    ''' Picks the next Bulk_ID, prefixes the stored mobile number, and hands the body to
    ''' Cls_Send_SMS_Broadnet. Any exception is swallowed, so a failure does nothing visible.
    ''' </summary>
    Sub Send_SMS_To_Client()
        Try


            Dim MO1 As String = Mobile

            ' MAX over an empty table returns one NULL row. Through DG_Temp that cell becomes "",
            ' which the branch below maps to "1".
            sql = " select max(Bulk_ID) from Bulk_SMS_Details "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            ' The scalar result is read back through the hidden DG_Temp grid's first cell rather
            ' than from the DataTable.
            Bulk_ID = DG_Temp.Item(0, 0).Value.ToString()
            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                ' A numeric increment stored back as text, for example "41" becomes "42".
                Bulk_ID = CInt(Bulk_ID) + 1

            End If


            Dim Check_mobile As String = Mobile
            Dim OUTPUT As String
            ' Only 8-character numbers are accepted. "03123456" drops its leading zero and becomes
            ' "9613123456", while "71123456" becomes "96171123456". Any other length leaves
            ' without sending. Mobile is overwritten in place, so a later call on the same value
            ' sees 11 characters and also exits.
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile = "961" & Mobile.Substring(1, 7)
            ElseIf Mobile.Length = 8 Then
                Mobile = "961" & Mobile
            Else
                Exit Sub
            End If

            ' Bodies up to 160 characters go out as SMS_Body. Longer ones set Rest_API to "1" and
            ' send SMS_BODY2 instead.
            If SMS_Body.Length <= 160 Then
                OUTPUT = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, SMS_Body, Frm_Main.Sender_ID)


            Else

                Rest_API = "1"
                OUTPUT = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, SMS_BODY2, Frm_Main.Sender_ID)
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub B_Load_Client_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub RB_Gold_Finished_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RB_Jewelry_Inventory.CheckedChanged
        RB_Check()
    End Sub

    Private Sub RB_Gold_Monture_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        RB_Check()
    End Sub

    Private Sub RB_Diamonds_Gold_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        RB_Check()
    End Sub

    Private Sub RB_Stones_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RB_Gems_Inventory.CheckedChanged
        RB_Check()
    End Sub

    ''' <summary>
    ''' Shows the controls that match the chosen inventory type. Gems gets the stone panel plus the
    ''' filter and main grid. Jewelry gets the filter and main grid without the stone panel. Neither
    ''' checked hides the main grid and shows DG_FAST_HEADER and DG_Menu. The barcode box gets focus
    ''' afterwards, so scanning can start at once.
    ''' </summary>
    Sub RB_Check()

        If RB_Gems_Inventory.Checked = True Then
            P_Stone.Visible = True
            P_Stock_Filter.Visible = True
            DG_Main.Visible = True
            DG_FAST_HEADER.Visible = False
            DG_Menu.Visible = False

        ElseIf RB_Jewelry_Inventory.Checked = True Then
            P_Stone.Visible = False
            P_Stock_Filter.Visible = True
            DG_Main.Visible = True
            DG_FAST_HEADER.Visible = False
            DG_Menu.Visible = False
        Else
            P_Stock_Filter.Visible = False
            DG_Main.Visible = False
            DG_FAST_HEADER.Visible = True
            DG_Menu.Visible = True
            P_Stone.Visible = False

        End If

        T_S_Barcode.Focus()

    End Sub

    ''' <summary>
    ''' Rebuilds Z_Barcode_Return from the DG_Details rows, then triggers the print monitor.
    ''' </summary>
    Sub Print_Return_Barcodes()
        ' Clears the table first, so it holds only this batch when printing starts.
        sql = "Delete Z_Barcode_Return"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Dim I = 0
        Do
            Dim Day As Integer = 0
            Day = Frm_Main.Exchange_Days
            sql = "insert into  Z_Barcode_Return(Barcode,Description,Weight_Gold) Values " _
                 & "(@Barcode,@Description,@Weight_Gold)"
            cmd = New SqlCommand(sql, con)
            ' Column 3 of each detail row is upper-cased and stored as the barcode. Every row gets
            ' the same I_ID as its Description.
            cmd.Parameters.AddWithValue("@Barcode", DG_Details.Item(3, I).Value.ToString.ToUpper)
            cmd.Parameters.AddWithValue("@Description", CStr(I_ID))
            ' Weight_Gold receives today's date plus Exchange_Days, converted to text. With 7
            ' days, for example, it holds the date a week ahead.
            cmd.Parameters.AddWithValue("@Weight_Gold", CStr(Today.AddDays(Day)))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            I = I + 1
        Loop Until I = DG_Details.RowCount - 1
        ' Receiver is set to "R" before Show, and the form is hidden again immediately.
        PrintJobStatusMonitor.Receiver = "R"
        PrintJobStatusMonitor.Show()
        PrintJobStatusMonitor.Hide()
    End Sub
    ''' <summary>
    ''' Builds the jewelry stock query with optional filters, binds it to DG_Main, then loads
    ''' pictures and hides columns by position.
    ''' </summary>
    Sub Search_Jewelry_Inventory()

        ' The first two selected columns depend on where images live. Every later column index in
        ' this method assumes this fixed order.
        If Frm_Main.Images_Location = "DB" Then
            sql = " select   Image_DB, Image_File_Directory, "
        Else
            sql = " select   Image_File_Name, Image_File_Directory,  "
        End If

        ' A row qualifies if it has quantity, or is a Bulk item with gold weight, or its barcode
        ' is on the non-deleted exclude list. In every case it must not be deleted.
        sql = sql & " ID,Barcode, Category,  Description,Inventory_Type,G_Item_Type,
                Qty,G_Stock_Type,G_Weight_Gold,G_Loss,MD_Carat, OD_Carat, CS_Carat,  G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price,G_Margin_Profit,   T_Equivalent_Gold_18K,T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost,
                T_Total_Cost, T_Profit_Percentage, T_Total_Selling,Fixed_Selling_Price,CT_ID,Fixed_Cost_Price,G_Stock_Type2,
                G_Weight_Gold2,T_Equivalent_Platinum, T_Overall_Selling , Gold_Ounce, Silver_Ounce,Platinum_Ounce
                ,Model,Secondary_Currency_Flag,Default_Discount,Warehouse,T_Total_Selling_WS, G_Size,G_Color,location  From Inventory I where 
            (  (  qty>0  or   (G_Weight_Gold > 0 and G_Item_Type ='Bulk'))
or
(
Barcode in (select distinct Barcode from Inventory_Barcode_Exclude where delete_Flag='0')
)
)
            and delete_flag='0'"


        ' Each non-empty box appends one AND clause. All parameters are added below regardless,
        ' and those the text never references play no part in the query.
        If T_S_Barcode.Text <> "" Then
            sql = sql & " and Barcode = @Barcode "
        End If
        If T_S_Model.Text <> "" Then
            ' Substring match, so "RING" finds "GOLD RING 18".
            sql = sql & " and Model Like '%' + @Model + '%' "
        End If

        If T_External_Ref_Number.Text <> "" Then
            sql = sql & " and External_Ref_Number =@External_Ref_Number "
        End If


        If CB_Warehouse.Text <> "" Then
            sql = sql & "  And warehouse =@Warehouse "
        End If
        ' The category filter needs both the combo text and a non-empty CT_ID. Text alone does not
        ' filter.
        If CB_S_Category.Text <> "" And CT_ID <> "" Then
            sql = sql & " And  CT_ID=@CT_ID "
        End If
        If CB_Location.Text <> "" Then
            sql = sql & "  And Location =@Location "
        End If

        If T_Description_Search.Text <> "" Then
            sql = sql & " and Description like '%' + @Description + '%' "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text)
        cmd.Parameters.AddWithValue("@Model", T_S_Model.Text)
        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@CT_ID", CStr(CT_ID))
        cmd.Parameters.AddWithValue("@Location", CB_Location.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description_Search.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Main.DataSource = dt
        If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG_Main, "Image_DB")

        ' Formatting and picture loading are skipped when the grid holds exactly one row.
        If DG_Main.RowCount <> 1 Then

            DG_Main.Rows(0).Selected = False
            DG_Main.Columns(7).Width = 300
            Dim I = 0

            If Frm_Main.Images_Location = "DB" Then
                DG_Main.Columns(1).Visible = False
                CType(DG_Main.Columns(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

            Else
                DG_Main.Columns(2).Visible = False
                ' In file mode, pictures are read from disk only when the result has 100 rows or
                ' fewer.
                If Not dt.Rows.Count > 100 Then
                    Try
                        Dim X = 0
                        Do
                            Try
                                ' Column 2 holding "Empty.jpg" loads the gallery placeholder.
                                ' Otherwise column 3 is used as the file path, and the image goes
                                ' into column 1. A row whose file fails to load is skipped by the
                                ' inner Catch.
                                If DG_Main.Item(2, X).Value.ToString = "Empty.jpg" Then
                                    DG_Main.Rows(X).Cells(1).Value = System.Drawing.Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                                Else
                                    DG_Main.Rows(X).Cells(1).Value = System.Drawing.Image.FromFile(DG_Main.Item(3, X).Value.ToString)
                                End If
                            Catch
                            End Try
                            X = X + 1
                        Loop Until X = DG_Main.Rows.Count - 1
                    Catch
                    End Try


                    CType(DG_Main.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
            End If

        End If

        DG_Main.Columns(3).Visible = False
        DG_Main.Columns(4).Visible = False
        DG_Main.Columns("G_Color").Visible = False
        DG_Main.Columns("G_Size").Visible = False

        ' "OFF" hides the cost-related columns, identified here only by position.
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Then

            DG_Main.Columns(17).Visible = False
            DG_Main.Columns(18).Visible = False
            DG_Main.Columns(26).Visible = False
            DG_Main.Columns(27).Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Runs the jewelry or gems search depending on the radio button, then handles the scan-and-add
    ''' flow.
    ''' </summary>
    Public Sub B_Search_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_Search.Click



        If RB_Jewelry_Inventory.Checked = True Then
            Search_Jewelry_Inventory()

        ElseIf RB_Gems_Inventory.Checked = True Then
            If Frm_Main.Images_Location = "DB" Then
                sql = " select   Image_DB, Image_File_Directory, "
            Else
                sql = " select   Image_File_Name, Image_File_Directory,  "
            End If
            ' Joins stones to suppliers and categories, so a stone with no matching supplier or
            ' category row is left out.
            sql = sql & " G.ID as [Stock_ID], Entry_Date, Barcode, Carat , Cut as [Shape], Clarity, Color,FL,
                    NoStones_Flag,Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,
                C.Category, Description,  Stone_Size, Stones_Qty,
                  Purchase_Price_Carat_After_Discount, Selling_Price_Carat_After_Discount, 
                Certificate_Flag, Certificate_Type, 
            Certificate_Number, Cachette_Number,C.ID as [CT_ID],
            Secondary_Currency_Flag,Sell_Stone_Per_Piece,G.Warehouse,G.Parcel
            From Stones_Inventory G, suppliers S, Setup_Category C  
            where S.Id = G.S_ID
            and  C.ID = G.CT_ID and g.delete_flag='0' and "
            ' Per-piece stones need a positive Stones_Qty, while other stones need a positive
            ' carat value. For example, a stone with Sell_Stone_Per_Piece "0", 2 pieces and 0
            ' carats is excluded.
            sql = sql & "      ( (Sell_Stone_Per_Piece ='1' and  Stones_Qty > 0 ) or 
                 (Sell_Stone_Per_Piece ='0' and   carat > 0)
          )
               "



            If CB_Warehouse.Text <> "" Then
                sql = sql & " And warehouse =@Warehouse "
            End If
            If T_Description_Search.Text <> "" Then
                sql = sql & " and description like '%' + @Description + '%' "
            End If
            If T_S_Barcode.Text <> "" Then
                sql = sql & " And Barcode=@Barcode "
            End If
            If CB_S_Category.Text <> "" And CT_ID <> "" Then
                sql = sql & " And  CT_ID=@CT_ID "
            End If

            If CB_Location.Text <> "" Then
                sql = sql & "  And Location =@Location "
            End If
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description_Search.Text)
            cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text)
            cmd.Parameters.AddWithValue("@CT_ID", CStr(CT_ID))
            cmd.Parameters.AddWithValue("@Location", CB_Location.Text)
            adp = New SqlDataAdapter(cmd)

            Dim dt As New DataTable()

            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Main.DataSource = dt
            If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG_Main, "Image_DB")
            ' The previous table is cleared before ds_Gems is pointed at the new result.
            ds_Gems.Clear()
            ds_Gems = dt

            If DG_Main.RowCount <> 1 Then
                DG_Main.Rows(0).Selected = False

                Dim L = 0
                ' Makes columns visible again after an earlier search may have hidden some. The
                ' loop stops before the last column.
                Do
                    DG_Main.Columns(L).Visible = True

                    L = L + 1
                Loop Until L = DG_Main.Columns.Count - 1

                If Frm_Main.Images_Location = "DB" Then
                    DG_Main.Columns(1).Visible = False
                    CType(DG_Main.Columns(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                Else
                    Try
                        DG_Main.Columns(2).Visible = False

                        Dim X = 0
                        Do
                            Try
                                If DG_Main.Item(2, X).Value.ToString = "Empty.jpg" Then
                                    DG_Main.Rows(X).Cells(1).Value = System.Drawing.Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                                Else
                                    DG_Main.Rows(X).Cells(1).Value = System.Drawing.Image.FromFile(DG_Main.Item(3, X).Value.ToString)
                                End If
                            Catch
                            End Try
                            ' Every processed row is made 90 pixels tall, whether or not its
                            ' picture loaded.
                            DG_Main.Rows(X).Height = 90
                            X = X + 1
                        Loop Until X = DG_Main.Rows.Count - 1
                    Catch
                    End Try
                    CType(DG_Main.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

                End If
            End If


            DG_Main.Columns(3).Visible = False
            DG_Main.Columns(4).Visible = False

            If Frm_Main.Gen_Show_Cost_Price = "OFF" Then
                DG_Main.Columns(21).Visible = False
            End If

        End If
        ' With automatic add on and exactly two grid rows, the single hit is selected and passed
        ' to DG_Main_CellContentClick with Nothing as sender and arguments. With any other count
        ' the barcode box keeps its text. With automatic add off, it is always cleared and
        ' refocused.
        If Frm_Main.Sales_Order_Automatic_Add.Trim = "1" Then
            If DG_Main.RowCount = 2 Then
                DG_Main.Rows(0).Selected = True

                DG_Main_CellContentClick(Nothing, Nothing)
                T_S_Barcode.Clear()

            End If
        Else
            T_S_Barcode.Clear()
            T_S_Barcode.Focus()
        End If

    End Sub



    Private Sub B_Load_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BP_Load_Client.Click
        ' Receiver is set before Show, so the lookup form knows who opened it.
        Frm_LookUp.Receiver = "Consignment New"
        Frm_LookUp.Show()


    End Sub

    Private Sub T_Description_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        ' Character code 39, the apostrophe, is swallowed. Every other key passes through.
        Select Case Asc(e.KeyChar)
            Case 39
                e.Handled = True
            Case Else
                e.Handled = False
        End Select

    End Sub

    ''' <summary>
    ''' Saves the edited description onto the selected detail line, keyed by column 1, then closes
    ''' both panels and reloads the lines. If no row is selected, SelectedRows(0) throws.
    ''' </summary>
    Private Sub B_Save_Sales_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_Update_Description.Click

        sql = " Update Consignment_Details set Description=@Description " _
                   & "where ID= @ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@ID", DG_Details.Item(1, DG_Details.SelectedRows(0).Index).Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        P_Discount.Visible = False
        P_Description.Visible = False

        Load_Order_Items()

    End Sub

    Private Sub T_Carat_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Carat.KeyPress
        ' Accepts digits, backspace (8) and the period (46). A second period is rejected, so "1.5"
        ' cannot become "1.5.".
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Carat.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Stone_Qty_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Stone_Qty.KeyPress
        ' Same rule as the carat box: digits, backspace and at most one period.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Stone_Qty.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Loads the current client into Frm_Accounts_Client_New in update mode. Nothing happens while
    ''' C_ID is empty.
    ''' </summary>
    Private Sub T_Client_Name_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles T_Client_Name.DoubleClick
        If C_ID <> "" Then

            ' ID is selected twice, so grid columns 0 and 1 both hold it. Every read below relies
            ' on this positional order.
            sql = " select  ID,ID,Name ,Account_balance,mobile,email,address,Remarks,Fidelity_Discount,code,Groups,Mof, Block_Client,Reference,BDAY_FLAG,DOB,Ring_Size,Account_balance_Gold,
                Image_File_name,Image_File_Directory,country ,Skip_Bill
                ,Instagram, Town, State, PostCode, Wholesaler, Warehouse           
                from Clients where ID = @C_ID "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", CStr(C_ID))
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG.DataSource = dt
            Frm_Accounts_Client_New.B_Save1.Enabled = False
            Frm_Accounts_Client_New.B_Update1.Enabled = True
            Frm_Accounts_Client_New.B_Delete1.Enabled = True
            ' A fidelity discount of "0" or empty unchecks the box, and any other value checks it.
            ' The discount label and box stay hidden either way.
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

            ' "{0:d}" formats the birth date as a short date string for the picker.
            Frm_Accounts_Client_New.DTP_DOB.Text = String.Format("{0:d}", DG.Item(15, 0).Value)
            Frm_Accounts_Client_New.T_Ring_Size.Text = DG.Item(16, 0).Value.ToString

            Frm_Accounts_Client_New.File_Name = DG.Item(18, 0).Value.ToString
            Frm_Accounts_Client_New.Directory = DG.Item(19, 0).Value.ToString
            Frm_Accounts_Client_New.CB_Country.Text = DG.Item(20, 0).Value.ToString
            Try
                ' The stored directory value is loaded as the picture path. A missing or bad file
                ' leaves the picture unchanged.
                Frm_Accounts_Client_New.PB_Gallery1.BackgroundImage = System.Drawing.Image.FromFile(Frm_Accounts_Client_New.Directory)
                Frm_Accounts_Client_New.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            Catch
            End Try

            Dim Thumb_ID As String = ""
            ' Invoke runs the lambda on the form's UI thread, setting Thumb_ID and the query text
            ' before the command is built from them.
            Me.Invoke(New FunctionCall(Sub()
                                           Thumb_ID = C_ID
                                           sql = "select ThumbImp from Clients where id =@Thumb_ID ;"

                                       End Sub))
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Thumb_ID", Thumb_ID)
            con.Open()
            ' Each non-null ThumbImp value is read as a stream into a DPFP.Template. If several
            ' rows come back, the last one is kept.
            Dim sqlReader As SqlDataReader = cmd.ExecuteReader
            If sqlReader.HasRows Then
                While sqlReader.Read
                    If Not sqlReader.IsDBNull(0) Then
                        Dim template As New DPFP.Template(sqlReader.GetStream(0))
                        If Not template Is Nothing Then
                            Frm_Accounts_Client_New.Template = template
                        End If
                    End If
                End While
            End If
            con.Close()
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
            Frm_Accounts_Client_New.Show()

        End If
    End Sub


    ''' <summary>
    ''' Opens the gem discount popup for a STONE detail line, passing the line's ID, carats, old
    ''' price and total from columns 1, 15, 26 and 7.
    ''' </summary>
    Private Sub DG_Details_CellContentDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DG_Details.CellContentDoubleClick
        Try


            ' The grid's last row and any line whose column 19 is not "STONE" are ignored. Errors,
            ' such as having no selection, are swallowed.
            If Not DG_Details.SelectedRows(0).Index = DG_Details.RowCount - 1 And DG_Details.Item(19, DG_Details.SelectedRows(0).Index).Value.ToString = "STONE" Then
                Frm_Popup_Gems_Discount.Receiver = "Consignment"
                Frm_Popup_Gems_Discount.ID = DG_Details.Item(1, DG_Details.SelectedRows(0).Index).Value.ToString
                Frm_Popup_Gems_Discount.T_Total_Carats.Text = DG_Details.Item(15, DG_Details.SelectedRows(0).Index).Value.ToString
                Frm_Popup_Gems_Discount.T_Old_Price.Text = DG_Details.Item(26, DG_Details.SelectedRows(0).Index).Value.ToString
                Frm_Popup_Gems_Discount.T_Total_Price.Text = DG_Details.Item(7, DG_Details.SelectedRows(0).Index).Value.ToString

                Frm_Popup_Gems_Discount.Show()
            End If
        Catch ex As Exception
        End Try

    End Sub


End Class
