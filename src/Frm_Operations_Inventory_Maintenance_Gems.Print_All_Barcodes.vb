' Deletes the current session's rows from the Z_Barcode label table, then writes one label row and
' one audit row for each inventory row in the grid DG, and starts printing through the route
' chosen in Frm_Main.Barcode_Print_From. Button4_Click_1 copies each grid row into the form's
' controls. INSERT_INTO_Z_BARCODE then reads those same controls, so the controls must be filled
' before it is called. Both methods share the form-level sql, cmd, con, Price and Prefix, and con
' is opened and closed around each command. Editing the carat text recalculates the discounted
' prices.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Inventory_Maintenance_Gems
    Inherits System.Windows.Forms.Form

    Private Sub Button4_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click


        Dim msg As String
        Dim style As MsgBoxStyle
        Dim response As MsgBoxResult

        ' Define the message for the dialog box.
        msg = "Are you sure you want to print all Barcode in the grid?"
        ' Define the dialog box buttons.
        style = vbCritical + vbYesNo + vbDefaultButton2 ' Define buttons.

        ' Display the message box and get a response from the user.
        response = Cls_Other_Functions.LocalizedMsgBox(msg, style, "Confirm Print !")

        If response = vbNo Then  ' User chose 
            Exit Sub 'No
        End If
        Try
            ' The label table is cleared only for this session's Counter, so rows stored under
            ' other counters stay. Any error here, such as a failed open, is swallowed and the
            ' loop still runs.
            sql = " delete Z_Barcode Where Counter=@Counter "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch
        End Try

        Dim i As Integer = 0
        ' Each pass overwrites the form's controls with one grid row and then writes that row's
        ' label and audit log. When the loop ends, the controls hold the values of the last row
        ' processed.
        Do While i < DG.Rows.Count - 1
            S_CT_ID = ""
            CB_S_Category.Text = ""
            T_S_Description.Clear()
            T_S_Ref_Number.Clear()

            ' A cell holding "1" checks the box, and any other text, including blank, unchecks it.
            ' The same test is repeated further down in this pass.
            If DG.Item("Sell_Stone_Per_Piece", i).Value.ToString.Trim = "1" Then
                CB_Sell_By_Piece.Checked = True
            Else
                CB_Sell_By_Piece.Checked = False
            End If

            Inventory_ID = DG.Item("ID", i).Value.ToString.Trim
            T_Ref_Number.Text = DG.Item("Barcode", i).Value.ToString.Trim
            CT_ID = DG.Item("CT_ID", i).Value.ToString.Trim


            Try
                sql = " Select Category FROM Setup_Category where ID =@ID    "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", CT_ID)
                adp = New SqlDataAdapter(cmd)
                Dim t As New DataTable
                con.Open()
                ' ExecuteNonQuery runs the select once before Fill runs it again, and only the
                ' filled table is used.
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
                con.Close()
                DG_Temp.DataSource = t
                ' When no category row matches, Item(0, 0) throws, and the catch below runs.
                ' CB_Category is not reset there, so it keeps whatever text it already had.
                CB_Category.Text = DG_Temp.Item(0, 0).Value.ToString()
            Catch
                CT_ID = "" ' in case Account Code is no longer in the Setup_Category table -> most probably its been renamed
            End Try

            ' Continue filling data 
            T_Carat.Text = DG.Item("Carat", i).Value.ToString.Trim
            ' Setting T_Carat.Text raises T_Carat_TextChanged, which recalculates the discounted
            ' purchase and selling prices from the controls before the totals below are set.
            CT_Original = T_Carat.Text
            CB_Cut.Text = DG.Item("Shape", i).Value.ToString.Trim
            CB_Clarity.Text = DG.Item("Clarity", i).Value.ToString.Trim
            CB_Color.Text = DG.Item("Color", i).Value.ToString.Trim
            T_Description.Text = DG.Item("Description", i).Value.ToString.Trim
            T_Stone_Size.Text = DG.Item("Stone_Size", i).Value.ToString.Trim
            T_Stones_Count.Text = DG.Item("Stones_Qty", i).Value.ToString.Trim
            Stones_Qty_Original = T_Stones_Count.Text
            CB_FL.Text = DG.Item("FL", i).Value.ToString.Trim

            If DG.Item("NoStones_Flag", i).Value.ToString.Trim = "1" Then
                CB_No_Stones.Checked = True
            Else
                CB_No_Stones.Checked = False
            End If

            CB_Finish_Cut.Text = DG.Item("Finish_Cut", i).Value.ToString.Trim
            CB_Finish_Polish.Text = DG.Item("Finish_Polish", i).Value.ToString.Trim
            CB_Finish_Symmetry.Text = DG.Item("Finish_Symmetry", i).Value.ToString.Trim
            CB_Shades.Text = DG.Item("Shades", i).Value.ToString.Trim
            T_Purchase_Price_Carat.Text = DG.Item("Purchase_Price_Carat", i).Value.ToString.Trim
            T_Purchase_Discount.Text = DG.Item("Discount_Cost", i).Value.ToString.Trim
            Pruchase_Price_Carat_After_Discount = DG.Item("Purchase_Price_Carat_After_Discount", i).Value.ToString.Trim

            ' Per-piece stones are costed by count and others by weight. For example, an
            ' after-discount price of 200 with carat 1.5 gives 300, and selling per piece with 4
            ' stones gives 800. CDbl needs numeric text, so a blank price, count or carat raises
            ' an exception that this handler does not catch.
            If DG.Item("Sell_Stone_Per_Piece", i).Value.ToString.Trim = "1" Then
                T_Total_Cost_Price_CT.Text = CDbl(Pruchase_Price_Carat_After_Discount) * CDbl(T_Stones_Count.Text)
            Else
                T_Total_Cost_Price_CT.Text = CDbl(Pruchase_Price_Carat_After_Discount) * CDbl(T_Carat.Text)
            End If


            T_Selling_Price_Carat.Text = DG.Item("Selling_Price_Carat", i).Value.ToString.Trim
            T_Selling_Discount.Text = DG.Item("Discount_Selling", i).Value.ToString.Trim
            Selling_Price_Carat_After_Discount = DG.Item("Selling_Price_Carat_After_Discount", i).Value.ToString.Trim

            If DG.Item("Sell_Stone_Per_Piece", i).Value.ToString.Trim = "1" Then
                T_Total_Selling_Price_CT.Text = CDbl(Selling_Price_Carat_After_Discount) * CDbl(T_Stones_Count.Text)
            Else
                T_Total_Selling_Price_CT.Text = CDbl(Selling_Price_Carat_After_Discount) * CDbl(T_Carat.Text)
            End If


            Certificate_Flag = DG.Item("Certificate_Flag", i).Value.ToString.Trim
            If Certificate_Flag.Trim = "1" Then
                CB_Certificate.Checked = True
            Else
                CB_Certificate.Checked = False
            End If

            CB_Certificate_Type.Text = DG.Item("Certificate_Type", i).Value.ToString.Trim
            T_Certificate_Number.Text = DG.Item("Certificate_Number", i).Value.ToString.Trim
            T_Cachette_Number.Text = DG.Item("Cachette_Number", i).Value.ToString.Trim
            CB_Warehouse.Text = DG.Item("Warehouse", i).Value.ToString.Trim
            CB_Collection.Text = DG.Item("Collection", i).Value.ToString.Trim
            CB_Origin.Text = DG.Item("Origin", i).Value.ToString.Trim
            CB_Stone_Treatment.Text = DG.Item("Stone_Treatment", i).Value.ToString.Trim


            If DG.Item("Secondary_Currency_Flag", i).Value.ToString.Trim = "1" Then
                CB_Prices_Secondary_Currency.Checked = True
            Else
                CB_Prices_Secondary_Currency.Checked = False
            End If

            T_DIMENSIONS_LENGTH.Text = DG.Item("Dimension_Length", i).Value.ToString.Trim
            T_DIMENSIONS_WIDTH.Text = DG.Item("Dimension_Width", i).Value.ToString.Trim
            T_DIMENSIONS_DEPTH.Text = DG.Item("Dimension_Depth", i).Value.ToString.Trim
            CB_Unit.Text = DG.Item("Unit", i).Value.ToString.Trim
            T_REMARKS.Text = DG.Item("Remarks", i).Value.ToString.Trim

            CB_Stone_Name.Text = DG.Item("Stone_Type", i).Value.ToString.Trim

            If DG.Item("Sell_Stone_Per_Piece", i).Value.ToString.Trim = "1" Then
                CB_Sell_By_Piece.Checked = True
            Else
                CB_Sell_By_Piece.Checked = False
            End If

            If DG.Item("Parcel", i).Value.ToString.Trim = "1" Then
                CB_Parcel.Checked = True
            Else
                CB_Parcel.Checked = False
            End If

            If DG.Item("Laser", i).Value.ToString.Trim = "1" Then
                CB_LASER.Checked = True
            Else
                CB_LASER.Checked = False
            End If

            T_TD_PERCENTAGE.Text = DG.Item("TD_Percentage", i).Value.ToString.Trim
            T_TABLE_PERCENTAGE.Text = DG.Item("Table_Percentage", i).Value.ToString.Trim


            ' Passing i makes the audit entry read TD, table and laser values from this grid row
            ' rather than from the selected row.
            INSERT_INTO_Z_BARCODE(i)


            ' The test runs before the body, so nothing is loaded when there is no data row; the loop
            ' stops before the last grid row. With 5 rows, rows 0 to 3 are written.
            i = i + 1
        Loop


        ' Only the three route names tested here start a print. Any other value leaves the label
        ' rows in Z_Barcode without printing.
        If Frm_Main.Barcode_Print_From = "Bartender" Then

            If CB_Print_Template2.Checked Then
                ' Receiver is set before Show so the monitor form sees the template choice,
                ' "Stone2" when template 2 is checked and "Stone" otherwise.
                PrintJobStatusMonitor.Receiver = "Stone2"
            Else
                PrintJobStatusMonitor.Receiver = "Stone"
            End If

            ' The monitor form is shown and hidden straight away, so it does not stay on screen.
            PrintJobStatusMonitor.Show()
            PrintJobStatusMonitor.Hide()
        ElseIf Frm_Main.Barcode_Print_From = "External" Then
            Try
                ' If the external program fails to start, the error is shown to the user.
                Process.Start(Frm_Main.Print_External_Location)
            Catch ex As Exception
                ' The exception message is shown to the user, and the method then returns
                ' normally.
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
            End Try
        ElseIf Frm_Main.Barcode_Print_From = "VELTENIX" Then
            ' VELTENIX prints one label from the values left in the fields and in Price by the last row
            ' processed.
            Cls_Print_PRN_File.Print_PRN(Prefix & T_Ref_Number.Text, Price, T_Carat.Text & "(ct)", T_Stones_Count.Text, "", "", Prefix & T_Ref_Number.Text, "")
        End If


    End Sub
    ''' <summary>Audit_Index is the printed grid row; without it the audit reads the selected row.</summary>
    Sub INSERT_INTO_Z_BARCODE(Optional Audit_Index As Integer = -1)
        ' Rounds the per-carat selling price to two decimals, so "123.456" becomes 123.46. A blank
        ' selling price makes CDbl throw before anything is written.
        Price = Math.Round(CDbl(T_Selling_Price_Carat.Text), 2)
        If T_Carat.Text = "" Then
            T_Carat.Text = "0"
        End If
        ' Blank carat becomes "0", and the rounded value is written back to the control. That
        ' write raises T_Carat_TextChanged again, so both discounted prices are recalculated.
        T_Carat.Text = Math.Round(CDbl(T_Carat.Text), 2)
        Dim Weight_Gems As String = T_Carat.Text
        ' Hiding the carat blanks only the weight sent to the label. T_Carat keeps the number, and
        ' the audit balance still uses it.
        If CB_Hide_CARAT.Checked = True Then
            Weight_Gems = ""
        End If

        ' Hiding the price blanks all three price values on the label. Price stays blank
        ' afterwards, and the VELTENIX print route reads it.
        If CB_Hide_Price_On_Label.Checked Then
            Price = ""
            Total_Selling_Price_CT = ""
            Purchase_Price_Carat = ""
        Else
            Total_Selling_Price_CT = T_Total_Selling_Price_CT.Text
            Purchase_Price_Carat = T_Purchase_Price_Carat.Text
        End If

        Dim Dimension_Generated_TXT As String = T_DIMENSIONS_LENGTH.Text
        ' Builds the dimension text from the non-blank parts joined by " x ". Length 5, width 3
        ' and depth 2 give "5 x 3 x 2". A blank length with width 3 and depth 2 gives "3 x 2".
        ' Depth 2 alone gives "2".
        If Dimension_Generated_TXT <> "" And T_DIMENSIONS_WIDTH.Text <> "" Then
            Dimension_Generated_TXT = Dimension_Generated_TXT + " x " + T_DIMENSIONS_WIDTH.Text
        ElseIf T_DIMENSIONS_WIDTH.Text <> "" Then
            Dimension_Generated_TXT = T_DIMENSIONS_WIDTH.Text
        End If

        If Dimension_Generated_TXT <> "" And T_DIMENSIONS_DEPTH.Text <> "" Then
            Dimension_Generated_TXT = Dimension_Generated_TXT + " x " + T_DIMENSIONS_DEPTH.Text
        ElseIf T_DIMENSIONS_DEPTH.Text <> "" Then
            Dimension_Generated_TXT = T_DIMENSIONS_DEPTH.Text
        End If

        ' Computed from the same prefixed reference that is stored as Barcode, so the two columns
        ' describe one label.
        Dim Encoded_Barcode As String = StringToHex(Prefix & T_Ref_Number.Text)

        ' Column names do not match all contents. Line1 to Line7 carry cut, clarity, color,
        ' certificate type, certificate number, total selling price and dimensions. External_URL
        ' gets the stone name, Virtual_Cost_Price the stone size and Weight_Colored_Stone the
        ' purchase price. Type is fixed to 'Gems'.
        sql = "insert into Z_Barcode (Origin,Encoded_Barcode,Remarks, Collection,Counter,Type,Barcode,Price,Weight_Diamond,Description,Set_Pieces,Line1,Line2,
                Line3,Line4,Line5,Line6,Line7,External_URL, Virtual_Cost_Price,Weight_Colored_Stone)
                       
              values (@Origin,@Encoded_Barcode,@Remarks,@Collection,@Counter,'Gems',@Barcode,@Price,
              @Weight_Diamond,@Description,@Set_Pieces
,@Line1,@Line2,@Line3,@Line4
,@Line5,@Line6,@Line7,
        @External_URL,@Virtual_Cost_Price,@Weight_Colored_Stone
            )"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
        ' Appending "" turns a Nothing value into an empty string, so the parameter gets text
        ' rather than a null reference.
        cmd.Parameters.AddWithValue("@Encoded_Barcode", Encoded_Barcode & "")
        cmd.Parameters.AddWithValue("@Remarks", T_REMARKS.Text)
        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        cmd.Parameters.AddWithValue("@Barcode", Prefix & T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Price", Price & "")
        cmd.Parameters.AddWithValue("@Weight_Diamond", Weight_Gems)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Set_Pieces", T_Stones_Count.Text)
        cmd.Parameters.AddWithValue("@Line1", CB_Cut.Text)
        cmd.Parameters.AddWithValue("@Line2", CB_Clarity.Text)
        cmd.Parameters.AddWithValue("@Line3", CB_Color.Text)
        cmd.Parameters.AddWithValue("@Line4", CB_Certificate_Type.Text)
        cmd.Parameters.AddWithValue("@Line5", T_Certificate_Number.Text)
        cmd.Parameters.AddWithValue("@Line6", Total_Selling_Price_CT & "")
        cmd.Parameters.AddWithValue("@Line7", Dimension_Generated_TXT)
        cmd.Parameters.AddWithValue("@External_URL", CB_Stone_Name.Text)
        cmd.Parameters.AddWithValue("@Virtual_Cost_Price", T_Stone_Size.Text)
        cmd.Parameters.AddWithValue("@Weight_Colored_Stone", Purchase_Price_Carat & "")
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Each printed label adds an audit row with the action 'Print Barcode'. CT and Stones are
        ' '0', Parcel is '' and the balances are the current carat and stone count. Description
        ' takes the supplier name, and Barcode is stored here without Prefix, unlike in Z_Barcode.
        sql = " Insert into Gems_Audit_Log (TD_Percentage, Table_Percentage, Laser,Parcel,Remarks,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance)
VALUES (@TD_Percentage, 
@Table_Percentage,
@Laser,
'',@Remarks,@Warehouse,@Description,@Barcode,
@Entry_Date,@Modified_By,'Print Barcode',
'0','0',@CT_Balance,@Stones_Balance) 
       
            "
        ' The connection opens before the grid is read. If there is no selected row,
        ' SelectedRows(0) throws while con is still open.
        con.Open()
        cmd = New SqlClient.SqlCommand(sql, con)
        ' With the default of -1, the selected grid row supplies the TD, table and laser values,
        ' so a call without an index needs exactly that row selected.
        If Audit_Index < 0 Then Audit_Index = DG.SelectedRows(0).Index
        cmd.Parameters.AddWithValue("@TD_Percentage", DG.Item("TD_Percentage", Audit_Index).Value.ToString())
        cmd.Parameters.AddWithValue("@Table_Percentage", DG.Item("Table_Percentage", Audit_Index).Value.ToString())
        cmd.Parameters.AddWithValue("@Laser", DG.Item("Laser", Audit_Index).Value.ToString())
        cmd.Parameters.AddWithValue("@Remarks", T_REMARKS.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Description", T_Supplier_Name.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_Ref_Number.Text)
        ' The date is stored as text in the current culture's format.
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        ' The user is recorded from the login form's text box in upper case.
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@CT_Balance", T_Carat.Text)
        cmd.Parameters.AddWithValue("@Stones_Balance", T_Stones_Count.Text)
        cmd.ExecuteNonQuery()
        con.Close()

    End Sub

    Private Sub Button3_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Retrieve_Rappaport_Price()
    End Sub

    ''' <summary>
    ''' This handler runs on every change to the carat text, including changes made by code in this
    ''' file. Both discounted prices therefore follow whatever carat value was last written.
    ''' </summary>
    Private Sub T_Carat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Carat.TextChanged
        Cal_Purchase_Price_After_Discount()
        Cal_Selling_Price_After_Discount()
    End Sub

    Private Sub B_Capture_Image_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP_Capture_Image.Click
        ' Receiver is set before Show, so the capture form has the value when it opens.
        Frm_Capture_Image.Receiver = "Gems Maintenance"
        Frm_Capture_Image.Show()
    End Sub
End Class
