' Lets staff list pending consignment lines, then return them to stock or pass them to the sales
' order form, either one line at a time or all lines of one client at once. B_Load_Click fills
' ds_Consignment, and DG shows it. Column sorting is switched off, so a grid row position is also
' the row index into ds_Consignment. Clicking a row copies its values into class-level fields, and
' the single-line Return and Sell buttons read those fields, so a row has to be clicked before
' either button is used. Every statement runs on the one shared connection, opened and closed
' around each call, and the stock actions reload the grid once their updates are done.
Imports System.Data.SqlClient
Imports System.IO

Public Class Frm_Operations_Consignment_Orders_Actions

    ''' <summary>
    ''' Shared SQL text. Each handler overwrites it before building a command, so no text carries
    ''' over from one statement to the next.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created in the Load handler. Every statement opens it and closes it again, so it has to be
    ''' closed before the next Open in any handler.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Public C_ID As String
    ''' <summary>
    ''' Values of one consignment line. DG_CellContentClick copies them from the clicked row, and
    ''' the bulk loops copy them from row j. B_Return_To_Stock and B_Sell_Item read them without
    ''' looking at the grid again, so they describe whichever row was set last. All are text, and
    ''' numeric uses go through CInt or CDbl.
    ''' </summary>
    Dim Warehouse, Stock_ID, Barcode, Qty, QTY_R, Item_Discount, Final_Price, ID, Item_Type, Inventory_Type As String
    ''' <summary>
    ''' Metal and stone weights of that same line, kept as text. They are summed with CDbl when
    ''' stock weight or carat is credited back.
    ''' </summary>
    Dim Weight_Gold, Weight_Silver, Weight_Diamond_A, Weight_Diamond_B, Weight_OS As String
    Dim MyBarcodeFilter As String
    Dim MyBarcodeValues As New List(Of String)
    ''' <summary>
    ''' Result table of B_Load_Click, cleared and refilled on each load. Handlers index it by grid
    ''' row position to reach columns that the grid hides or that they do not read from the grid,
    ''' such as Stock_ID, Cost and Money_Selling_Price.
    ''' </summary>
    Public ds_Consignment As New DataTable

    ''' <summary>
    ''' Queues the typed or scanned barcode as a new row of DG_Consignment_Barcodes. Those rows
    ''' become the IN list when CB_Load_Filetered_Barcodes is checked. The box is then cleared and
    ''' refocused so the next barcode can follow at once. No blank or duplicate check is made, so
    ''' each entry becomes its own row and, later, its own parameter.
    ''' </summary>
    Private Sub B_Add_Multiple_Barcode_Click(sender As Object, e As EventArgs) Handles B_Add_Multiple_Barcode.Click
        Dim myBarcodeRow As New DataGridViewRow()
        myBarcodeRow.CreateCells(DG_Consignment_Barcodes)
        myBarcodeRow.Cells(1).Value = T_Consignment_Barcode.Text
        DG_Consignment_Barcodes.Rows.Add(myBarcodeRow)
        Me.T_Consignment_Barcode.Clear()
        Me.T_Consignment_Barcode.Focus()
    End Sub

    Private Sub T_Client_Name_TextChanged(sender As Object, e As EventArgs) Handles T_Client_Name.TextChanged

    End Sub

    Private Sub T_Barcode_Filter_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode_Filter.TextChanged

    End Sub

    Private Sub T_Description_Filter_TextChanged(sender As Object, e As EventArgs) Handles T_Description_Filter.TextChanged

    End Sub

    ''' <summary>
    ''' Writes the loaded lines to a new CSV file in Frm_Main.Export_CSV_Directory, creating the
    ''' folder if needed, and then opens that folder. The file name is the directory text joined
    ''' directly to Consignment_ plus a millisecond timestamp, so the setting must end with a path
    ''' separator for the file to land inside the folder. Any exception inside the second Try is
    ''' swallowed, and the success message is shown only if the writing loop completed.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim Directory = Frm_Main.Export_CSV_Directory
        If Not System.IO.Directory.Exists(Directory) Then
            System.IO.Directory.CreateDirectory(Directory)
        End If

        Dim myDate, myFileName As String
        myDate = Now.ToString("ddMMyyyyHHmmssfff")
        Dim FILE_NAME As String = Directory & "Consignment_" + myDate + ".csv"
        Try
            ' Removes any file that already has this exact name, so AppendText starts from an
            ' empty file. A failure here is ignored.
            File.Delete(FILE_NAME)
        Catch ex As Exception

        End Try
        Try
            myFileName = ""
            Dim str As StreamWriter
            ' AppendText creates the file when it does not exist, so the Exists check below holds
            ' once this call has returned.
            str = File.AppendText(FILE_NAME)
            If File.Exists(FILE_NAME) Then
                str.Write("Consignment#,Date,Client,Barcode,Description,Qty,Final_Price")
                str.Write(Environment.NewLine)

                Dim MaxRow As String = DG.RowCount - 1
                Dim i As Integer = 0
                Do
                    ' Grid column indexes sit one past the query's column order: index 1 is od.ID,
                    ' which the updates elsewhere rely on. So 6, 7, 5, 4, 9, 12 and 16 give
                    ' Consignment#, Date, client Name, Barcode, Description, QTY_R and Final Price
                    ' After Return. Only the client name and the description pass through
                    ' Csv_Field; the other values are written as they are.
                    str.Write(DG.Item(6, i).Value.ToString + ",")
                    str.Write(DG.Item(7, i).Value.ToString + ",")
                    str.Write(Csv_Field(DG.Item(5, i).Value.ToString) + ",")
                    str.Write(DG.Item(4, i).Value.ToString + ",")
                    str.Write(Csv_Field(DG.Item(9, i).Value.ToString) + ",")
                    str.Write(DG.Item(12, i).Value.ToString + ",")
                    str.Write(DG.Item(16, i).Value.ToString)
                    str.Write(Environment.NewLine)
                    ' The grid's last row is treated as the blank new-entry row, so the loop stops
                    ' one short of DG.RowCount.
                    i = i + 1
                Loop Until i = DG.RowCount - 1
            End If
            str.Close()

            Call LocalizedMsgBox("Export Successfully Done.")
            ' Passing a folder path to Process.Start opens that folder in the shell.
            Process.Start(Frm_Main.Export_CSV_Directory)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends every listed line of the current client to the sales order form and marks each line
    ''' Sold. For each line, the remaining quantity is first added back to its stock record. Then
    ''' the line is searched for, or entered directly, on the sales order form, and its discount and
    ''' final price are set there. The grid is reloaded only after all lines are done.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B_Sell_All.Click
        ' A count of 1 means only the blank new-entry row is present, so there is nothing to sell.
        If DG.RowCount = 1 Then
            Exit Sub
        End If
        Dim Rep = LocalizedMsgBox("Are you sure you want to Sell all selected items ?", vbYesNo + vbQuestion + vbDefaultButton2, "Confirm !")

        If Rep = vbYes Then
            ' Proceeds only if no sales order is open (empty C_ID) or the open one belongs to this
            ' same client, so lines of two clients never reach one order.
            If (Frm_Operations_Sales_Order.C_ID = "" Or Frm_Operations_Sales_Order.C_ID = C_ID) Then

                Dim j As Integer = 0
                Do
                    ID = DG.Item("ID", j).Value.ToString
                    Item_Type = DG.Item("Item_Type", j).Value.ToString
                    Inventory_Type = DG.Item("Inventory_Type", j).Value.ToString
                    Barcode = DG.Item("Barcode", j).Value.ToString
                    Item_Discount = DG.Item("Item_Discount", j).Value.ToString
                    Final_Price = DG.Item("Final_Price", j).Value.ToString
                    ' The quantity sold is QTY_R, the amount still out on consignment, not the
                    ' original QTY.
                    Qty = DG.Item("QTY_R", j).Value.ToString
                    Weight_Gold = DG.Item("Weight_Gold", j).Value.ToString
                    Weight_Silver = DG.Item("Weight_Silver", j).Value.ToString
                    Weight_Diamond_A = DG.Item("Weight_Diamond_A", j).Value.ToString
                    Weight_Diamond_B = DG.Item("Weight_Diamond_B", j).Value.ToString
                    Weight_OS = DG.Item("Weight_OS", j).Value.ToString
                    ' Row j of ds_Consignment matches grid row j only because column sorting is
                    ' disabled in Load and in B_Load_Click.
                    Stock_ID = ds_Consignment.Rows(j)("Stock_ID")


                    ' Runs on the first pass when no sales order is open. It loads this client and
                    ' fills the header of the sales order form. Setting
                    ' Frm_Operations_Sales_Order.C_ID inside this block makes every later pass
                    ' skip it, so the client is loaded once per batch.
                    If Frm_Operations_Sales_Order.C_ID = "" Then
                        sql = " select id ,Name,Account_Balance, Mobile, Email,Address, Fidelity_Discount,Wholesaler" & " from clients where ID='" & C_ID & "'"
                        cmd = New SqlCommand(sql, con)
                        adp = New SqlDataAdapter(cmd)
                        Dim DS5 As DataTable = New DataTable()
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(DS5)
                        con.Close()
                        ' DG_TEMP is bound so cells can be read by position in the select list: 0
                        ' id, 1 Name, 3 Mobile, 4 Email, 5 Address, 6 Fidelity_Discount.
                        DG_TEMP.DataSource = DS5
                        Frm_Operations_Sales_Order.Receiver = "New Order"
                        Frm_Operations_Sales_Order.Order_Return_Flag = "1"
                        Frm_Operations_Sales_Order.C_ID = DG_TEMP.Item(0, 0).Value.ToString
                        Frm_Operations_Sales_Order.T_Client_Name.Text = DG_TEMP.Item(1, 0).Value.ToString
                        Frm_Operations_Sales_Order.Balance_Before = DG_TEMP.Item("Account_Balance", 0).Value.ToString
                        Frm_Operations_Sales_Order.L_Balance.Text = "Balance " & DG_TEMP.Item("Account_Balance", 0).Value.ToString
                        Frm_Operations_Sales_Order.Mobile = DG_TEMP.Item(3, 0).Value.ToString
                        Frm_Operations_Sales_Order.Email = DG_TEMP.Item(4, 0).Value.ToString
                        Frm_Operations_Sales_Order.Address = DG_TEMP.Item(5, 0).Value.ToString
                        Frm_Operations_Sales_Order.Client_Discount = DG_TEMP.Item(6, 0).Value.ToString
                        Frm_Operations_Sales_Order.T_INVOICE_REMARKS.Text = "Items Coming From Consignment Order"
                        Frm_Operations_Sales_Order.Wholesaler = DG_TEMP.Item("Wholesaler", 0).Value.ToString
                        Frm_Operations_Sales_Order.T_S_Barcode.Focus()
                        Call Frm_Operations_Sales_Order.Show()
                        Frm_Operations_Sales_Order.CB_Warehouse.Text = ""
                    End If

                    ' Stock is credited here by barcode. The single-line actions match on Stock_ID
                    ' instead.
                    If Inventory_Type = "Purchase Order" Or
                        Inventory_Type = "Diamond PO" And Item_Type = "Piece" Then
                        sql = "Update Inventory set Qty= QTY +" & Qty & " where Barcode='" & Barcode & "'"
                        cmd = New SqlCommand(sql, con)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                    ElseIf Inventory_Type = "Purchase Order" And Item_Type = "Bulk" Then
                        ' + binds tighter than &, so the gold and silver weights are summed before
                        ' being joined into the text. With 10 and 2 the SQL reads G_Weight_Gold=
                        ' G_Weight_Gold +12.
                        sql = "Update Inventory set Qty= QTY +" & Qty & ", G_Weight_Gold= G_Weight_Gold +" & CDbl(Weight_Gold) + CDbl(Weight_Silver) & " where Barcode='" & Barcode & "'"
                        cmd = New SqlCommand(sql, con)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf Inventory_Type = "Production" Then
                        sql = "Update Inventory set Qty= QTY +" & Qty & " where Barcode='" & Barcode & "'"
                        cmd = New SqlCommand(sql, con)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf Inventory_Type = "Stones" Then
                        ' Carat grows by the sum of the three stone weights, summed first for the
                        ' same reason: 0.5, 0.25 and 0.1 give Carat= Carat +0.85.
                        sql = "Update Stones_Inventory set Carat= Carat +" & CDbl(Weight_Diamond_A) + CDbl(Weight_Diamond_B) + CDbl(Weight_OS) & ", Stones_Qty=Stones_Qty+" & Qty & "  where Barcode='" & Barcode & "'"
                        cmd = New SqlCommand(sql, con)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    End If

                    ' Stone lines go through the gems search with their piece count and
                    ' Weight_Diamond_A as the carat.
                    If Inventory_Type = "Stones" Then
                        Frm_Operations_Sales_Order.RB_Gems_Inventory.Checked = True
                        Frm_Operations_Sales_Order.T_S_Barcode.Text = Barcode
                        Frm_Operations_Sales_Order.T_Stone_Qty.Text = Qty
                        Frm_Operations_Sales_Order.T_Carat.Text = Weight_Diamond_A
                        Frm_Operations_Sales_Order.B_Search_Click(Nothing, Nothing)
                        ' When Sales_Order_Automatic_Add is not 1, the code selects the first
                        ' search result itself and runs the form's cell-click handler on it. With
                        ' the setting at 1, that step is skipped.
                        If Frm_Main.Sales_Order_Automatic_Add.Trim <> "1" Then
                            Frm_Operations_Sales_Order.DG_Main.Rows(0).Selected = True
                            Frm_Operations_Sales_Order.DG_Main_CellContentClick(Nothing, Nothing)
                        End If

                    ElseIf Inventory_Type = "Service" Then
                        Frm_Operations_Sales_Order.Stock_Id = "0"
                        Frm_Operations_Sales_Order.T_DP_Description.Text = ds_Consignment.Rows(j)("Description").ToString
                        Frm_Operations_Sales_Order.T_DP_Cost_Price.Text = ds_Consignment.Rows(j)("Cost").ToString
                        Frm_Operations_Sales_Order.T_DP_Selling_Price.Text = ds_Consignment.Rows(j)("Final_Price").ToString
                        Frm_Operations_Sales_Order.T_DP_Gold.Text = ds_Consignment.Rows(j)("Weight_Gold").ToString
                        Frm_Operations_Sales_Order.CB_Purity.Text = ds_Consignment.Rows(j)("Stock_Type").ToString
                        Frm_Operations_Sales_Order.T_DP_Diamonds.Text = ds_Consignment.Rows(j)("Weight_Diamond_A").ToString
                        Frm_Operations_Sales_Order.B_DO_Proceed_Click(Nothing, Nothing)
                    Else
                        Frm_Operations_Sales_Order.RB_Jewelry_Inventory.Checked = True
                        Frm_Operations_Sales_Order.T_S_Barcode.Text = Barcode
                        Frm_Operations_Sales_Order.T_Qty.Text = Qty
                        Frm_Operations_Sales_Order.B_Search_Click(Nothing, Nothing)
                        If Frm_Main.Sales_Order_Automatic_Add.Trim <> "1" Then
                            Frm_Operations_Sales_Order.DG_Main.Rows(0).Selected = True
                            Frm_Operations_Sales_Order.DG_Main_CellContentClick(Nothing, Nothing)
                        End If

                        ' For bulk gold under the per-gram labor setting, the per-gram price is
                        ' Money_Selling_Price divided by Weight_Gold, rounded to 2 places: 1500
                        ' and 12 give 125. The division is in Double, so a zero weight yields
                        ' Infinity rather than an exception.
                        If Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" And Item_Type = "Bulk" Then
                            Frm_Operations_Sales_Order.T_Weight.Text = ds_Consignment.Rows(j)("Weight_Gold").ToString
                            Frm_Operations_Sales_Order.T_SELLING_PRICE_PER_GRAM.Text = Math.Round(CDbl(ds_Consignment.Rows(j)("Money_Selling_Price").ToString) / CDbl(ds_Consignment.Rows(j)("Weight_Gold").ToString), 2)
                            Frm_Operations_Sales_Order.B_Proceed_Click(Nothing, Nothing)
                        End If
                    End If

                    ' Carries the consignment discount and final price over to the added sales
                    ' line. A failure here is swallowed so the remaining lines still go through.
                    Try
                        Frm_Operations_Sales_Order.T_Item_Discount.Text = ds_Consignment.Rows(j)("Item_Discount").ToString
                        Frm_Operations_Sales_Order.T_New_Price.Text = ds_Consignment.Rows(j)("Final_Price").ToString
                        Frm_Operations_Sales_Order.Discount_Select_Consignment()
                    Catch
                    End Try

                    ' The whole line is marked Sold, keyed on the ID in grid column 1, and
                    ' Delete_Date is set to the current time.
                    sql = " Update Consignment_Details set Status='Sold',Delete_Date='" & Now & "',
                        Modified_By='" & Frm_Login.T_USER.Text.ToUpper & "' where ID= N'" & DG.Item(1, j).Value.ToString & "'"
                    cmd = New SqlCommand(sql, con)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    j = j + 1
                Loop Until j = DG.RowCount - 1
                B_Load_Click(Nothing, Nothing)
            Else
                Call LocalizedMsgBox("Another Sales Order is already open for a different client. you need to close it first before proceeding", vbInformation)
                Return
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns every listed line of the client to stock. Each line is marked Returned, its stock
    ''' record is credited by Stock_ID, and an audit row holding the new stock balance is written.
    ''' After the loop, one zero-amount Client_Statement entry records the batch.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Return_All.Click
        ' Only the blank new-entry row is present, so there is nothing to return.
        If DG.RowCount = 1 Then
            Exit Sub
        End If
        Dim Rep = LocalizedMsgBox("Are you sure you want to Return all items to stock ?", vbYesNo + vbQuestion + vbDefaultButton2, "Confirm Return !")
        If Rep = vbYes Then
            Dim j As Integer = 0
            Do
                ID = DG.Item("ID", j).Value.ToString
                Item_Type = DG.Item("Item_Type", j).Value.ToString
                Inventory_Type = DG.Item("Inventory_Type", j).Value.ToString
                Barcode = DG.Item("Barcode", j).Value.ToString
                Item_Discount = DG.Item("Item_Discount", j).Value.ToString
                Final_Price = DG.Item("Final_Price", j).Value.ToString
                ' Both quantities are read. The stock credits and audit rows below use QTY.
                Qty = DG.Item("QTY", j).Value.ToString
                QTY_R = DG.Item("QTY_R", j).Value.ToString
                Weight_Gold = DG.Item("Weight_Gold", j).Value.ToString
                Weight_Silver = DG.Item("Weight_Silver", j).Value.ToString
                Weight_Diamond_A = DG.Item("Weight_Diamond_A", j).Value.ToString
                Weight_Diamond_B = DG.Item("Weight_Diamond_B", j).Value.ToString
                Weight_OS = DG.Item("Weight_OS", j).Value.ToString
                Stock_ID = ds_Consignment.Rows(j)("Stock_ID")

                ' Status changes before the stock credit. Delete_User and Modified_By both get the
                ' login name in upper case.
                sql = " Update Consignment_Details set Status='Returned',Delete_Date='" & Now & "',Delete_User ='" & Frm_Login.T_USER.Text.ToUpper & "',Modified_By='" & Frm_Login.T_USER.Text.ToUpper & "' where ID= N'" & DG.Item(1, j).Value.ToString & "'"
                cmd = New SqlCommand(sql, con)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                If Inventory_Type = "Purchase Order" Or
                    Inventory_Type = "Gold PO" Or
                    Inventory_Type = "Diamond PO" And Item_Type = "Piece" Then
                    ' The update is keyed on the Inventory ID taken from ds_Consignment, not on
                    ' the barcode.
                    sql = "Update Inventory set Qty= QTY +" & Qty & "  where ID='" & Stock_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' Re-reads the record after the update, so the audit row logs the balance that
                    ' now stands.
                    sql = "Select Qty,G_Weight_Gold,Warehouse from Inventory where ID='" & Stock_ID & "' "
                    cmd = New SqlCommand(sql, con)
                    adp = New SqlDataAdapter(cmd)
                    Dim Ds3 As DataTable = New DataTable()
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(Ds3)
                    con.Close()
                    Dim StockQty, StockWeight As String
                    ' The select lists Qty, G_Weight_Gold and Warehouse in that order, so
                    ' ItemArray positions 0, 1 and 2 map to them. Warehouse is kept in the shared
                    ' field and later feeds Client_Statement.
                    StockQty = CStr(Ds3.Rows(0).ItemArray(0))
                    StockWeight = CStr(Ds3.Rows(0).ItemArray(1))
                    Warehouse = CStr(Ds3.Rows(0).ItemArray(2))

                    ' The audit Qty is written as "-" & Qty, for example "-3" for three pieces.
                    ' The Weight_Gold column receives the stock's G_Weight_Gold balance.
                    ' Apostrophes in the client name become spaces so the quoted literal stays
                    ' intact.
                    sql = "Insert into inventory_Audit_log (Weight_Gold,Stock_Qty,Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client) values (  '" & StockWeight & "','" & StockQty & "','" & Warehouse & "','" & Frm_Login.T_USER.Text & "','" & Barcode & "','" & DG.Item(9, j).Value.ToString & "','-" & Qty & "','" & Now & "','Consignment Return Stock','" & Replace(T_Client_Name.Text, "'", " ") & "' )"
                    cmd = New SqlCommand(sql, con)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    'Update Website
                    If Frm_Main.Sync_Website_Qty = "1" Then
                        ' Website stock sync runs only when Sync_Website_Qty is "1" and the URL,
                        ' key and secret are all non-empty. For Shopify, and only when the line
                        ' has a variant ID, the re-read stock quantity is sent as the variant's
                        ' quantity. The WooCommerce branch does nothing.
                        If Frm_Main.Website_Integration_URL = "" Or
                          Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "" Then
                        ElseIf Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                            If DG.Item("Shopify_Variant_ID", j).Value.ToString <> "" Then
                                Dim Is_Synched = Cls_Other_Functions.UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, DG.Item("Shopify_Variant_ID", j).Value.ToString, CInt(StockQty))
                            End If

                        ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
                        End If
                    End If

                ElseIf Inventory_Type = "Purchase Order" And Item_Type = "Bulk" Then
                    ' The quantity and the summed gold and silver weight are credited in one
                    ' statement.
                    sql = "Update Inventory set Qty= QTY +" & Qty & ",
                    G_Weight_Gold= G_Weight_Gold +" & CDbl(Weight_Gold) + CDbl(Weight_Silver) & "
                            where ID='" & Stock_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    sql = "Select Qty,G_Weight_Gold,Warehouse from Inventory where ID='" & Stock_ID & "' "
                    cmd = New SqlCommand(sql, con)
                    adp = New SqlDataAdapter(cmd)
                    Dim Ds3 As DataTable = New DataTable()
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(Ds3)
                    con.Close()
                    Dim StockQty, StockWeight As String
                    StockQty = CStr(Ds3.Rows(0).ItemArray(0))
                    StockWeight = CStr(Ds3.Rows(0).ItemArray(1))
                    Warehouse = CStr(Ds3.Rows(0).ItemArray(2))

                    sql = "Insert into inventory_Audit_log (Weight_Gold,Stock_Qty,Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client) values (  '" & StockWeight & "','" & StockQty & "','" & Warehouse & "','" & Frm_Login.T_USER.Text & "','" & Barcode & "','" & DG.Item(9, j).Value.ToString & "','-" & Qty & "','" & Now & "','Consignment Return Stock','" & Replace(T_Client_Name.Text, "'", " ") & "' )"
                    cmd = New SqlCommand(sql, con)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()


                ElseIf Inventory_Type = "Production" Then
                    ' Production stock gets quantity only. Its audit row logs '0' as Weight_Gold,
                    ' so the weight column is not read.
                    sql = "Update Inventory set Qty= QTY +" & Qty & " where ID='" & Stock_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    sql = "Select Qty,G_Weight_Gold,Warehouse
                                from Inventory where ID='" & Stock_ID & "' "
                    cmd = New SqlCommand(sql, con)
                    adp = New SqlDataAdapter(cmd)
                    Dim Ds3 As DataTable = New DataTable()
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(Ds3)
                    con.Close()
                    Dim StockQty As String
                    StockQty = CStr(Ds3.Rows(0).ItemArray(0))
                    Warehouse = CStr(Ds3.Rows(0).ItemArray(2))
                    sql = "Insert into inventory_Audit_log (Weight_Gold,Stock_Qty,Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client) values (  '0','" & StockQty & "','" & Warehouse & "','" & Frm_Login.T_USER.Text & "','" & Barcode & "','" & DG.Item(9, j).Value.ToString & "','-" & Qty & "','" & Now & "','Consignment Return Stock','" & Replace(T_Client_Name.Text, "'", " ") & "' )"
                    cmd = New SqlCommand(sql, con)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                ElseIf Inventory_Type = "Stones" Then
                    ' Stones credit both carat, as the sum of the three stone weights, and piece
                    ' count on Stones_Inventory.
                    sql = "Update Stones_Inventory set 
                    Carat= Carat +" & CDbl(Weight_Diamond_A) + CDbl(Weight_Diamond_B) + CDbl(Weight_OS) & ", 
                    Stones_Qty=Stones_Qty+" & Qty & "  where ID='" & Stock_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' Re-reads carat, pieces and warehouse so the gems audit row carries the
                    ' balances after the credit.
                    sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where ID ='" & Stock_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    adp = New SqlDataAdapter(cmd)
                    Dim Ds5 As DataTable = New DataTable()
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(Ds5)
                    con.Close()

                    ' The gems audit row records the added carat (CT) and pieces (Stones) next to
                    ' the resulting balances. The client name is stored as the Description.
                    sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,
                                Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,
                @Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                    con.Open()
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Client_Name.Text
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Consignment Return To Stock"
                    cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = CStr(CDbl(Weight_Diamond_A) + CDbl(Weight_Diamond_B) + CDbl(Weight_OS))
                    cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = Qty
                    cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Ds5.Rows(0).Item("Carat").ToString
                    cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Ds5.Rows(0).Item("Stones_Qty").ToString
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = Ds5.Rows(0).Item("Warehouse").ToString
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If

                j = j + 1
            Loop Until j = DG.RowCount - 1

            ' After the loop, the client's balance is read once. Client_Statement then gets one
            ' row with zero Debit and Credit and equal before and after balances, so the statement
            ' notes the batch without moving the balance.
            sql = "Select Account_balance,Account_Balance_Gold from clients where id='" & C_ID & "'"
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DS1 As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DS1)
            con.Close()

            DG_TEMP.DataSource = DS1
            Dim Balance, Balance_Gold As String
            Balance = DG_TEMP.Item(0, 0).Value.ToString
            Balance_Gold = DG_TEMP.Item(1, 0).Value.ToString

            ' Warehouse here is whatever the last processed line left in the shared field. R_ID is
            ' '0' because no single line is referenced.
            sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority,Remarks) values (N'" & Warehouse & "',N'" & Now & "',N'0','0','" & Balance & "','" & Balance & "','Consignment Return All',N'" & C_ID & "','0','2','Return All Items')"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        End If
        ' Reached whether or not the user confirmed. It hides the action panel and reloads the
        ' grid.
        Panel1.Visible = False
        Call B_Load_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Tags the lookup form with this form's name through Receiver before showing it.
    ''' </summary>
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "Consignment Actions"
        Call Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Applies language, layout and hover text, then prepares the shared connection.
    ''' </summary>
    Private Sub Frm_Operations_Consignment_Orders_Actions_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the first appSettings entry by position, so that entry has to be the connection
        ' string.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' Sorting is disabled so grid row positions keep matching ds_Consignment row indexes.
        ' B_Load_Click repeats this for the columns created by binding.
        For Each col As DataGridViewColumn In DG.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    ''' <summary>
    ''' Any content click removes the selected barcode row from the filter list. Errors are
    ''' swallowed, for example the one thrown when the selection is the uncommitted new row, which
    ''' cannot be removed.
    ''' </summary>
    Private Sub DG_Consignment_Barcodes_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Consignment_Barcodes.CellContentClick
        Try
            If DG_Consignment_Barcodes.SelectedRows.Count > 0 Then
                Dim selectedRow As DataGridViewRow = DG_Consignment_Barcodes.SelectedRows(0)
                DG_Consignment_Barcodes.Rows.Remove(selectedRow)
            End If
        Catch
        End Try
    End Sub

    Public Sub Filter_My_Barcodes()
        Dim Comma_Symbol As String = ","
        Dim MyDGV_Barcodes As String = ""

        MyBarcodeValues.Clear()
        For Each rowDgv As DataGridViewRow In DG_Consignment_Barcodes.Rows
            ' Skips the grid's blank new-entry row so it adds no placeholder.
            If Not rowDgv.IsNewRow Then
                MyDGV_Barcodes = MyDGV_Barcodes & "@Barcode_List" & MyBarcodeValues.Count & Comma_Symbol
                MyBarcodeValues.Add(DG_Consignment_Barcodes.Item("BarcodeFilter", rowDgv.Index).Value.ToString)
            End If
        Next
        ' Drops the trailing comma. At least one barcode row is required: with none the string is
        ' empty, Substring gets a length of -1 and throws.
        MyDGV_Barcodes = MyDGV_Barcodes.Substring(0, MyDGV_Barcodes.Length - 1)

        MyBarcodeFilter = " and OD.Barcode in ( " & MyDGV_Barcodes & ") "
    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)
        Close()
    End Sub
    ''' <summary>
    ''' Rejects typed single-quote characters (code 39) in the description filter. KeyPress sees
    ''' only keystrokes, so pasted text is not filtered here.
    ''' </summary>
    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description_Filter.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Loads pending consignment lines into ds_Consignment and binds DG to a fresh view of it. The
    ''' query is a UNION ALL of two SELECTs that apply the same filters: non-stone lines joined to
    ''' Inventory for the Shopify IDs, and stone lines without that join. Filter text is bound as
    ''' parameters, while C_ID and the dates are concatenated into the SQL.
    ''' </summary>
    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click

        ' Lines qualify when Status is Pending, delete_Flag is '0', the main order's I_ID is not
        ' '0', and the detail Entry_Date equals the order date. Final Price After Return is Price
        ' times QTY_R less the item discount percent: Price 200, QTY_R 3 and discount 10 give 600
        ' minus 60, which is 540. Cost multiplies Cost_price by qty for Piece lines and keeps
        ' Cost_price otherwise. The stones half returns '' for the two Shopify columns so both
        ' halves have the same column count.
        sql = "select  od.ID,od.Item_Type,od.Inventory_Type,Od.Barcode,C.Name,o.I_ID as [Consignment#],
                    O.O_Date as [Date],o.O_ID as [Order#],od.Description,od.Price, od.QTY,od.QTY_R,
                    od.total_Price, od.Item_Discount, od.Final_Price,
                    ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount)) As [Final Price After Return],
                    Weight_Gold,case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END as [Cost] 
                ,Stock_Type,Weight_Silver,Weight_Diamond_A,Weight_Diamond_B,Weight_OS,o.Counter,
                o.Employee,OD.Stock_ID,O.C_ID , od.Money_Selling_Price,C.Wholesaler,od.Warehouse,I.Shopify_Product_ID,I.Shopify_Variant_ID
                from Consignment_Main O, Consignment_Details od,Clients C,Inventory I where I.ID=OD.Stock_ID and od.Status='Pending' 
            and  C.ID=O.C_ID  and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   and Od.Inventory_Type <> 'Stones'
                       and od.delete_Flag='0' and o.I_ID <>'0'  "
        ' With a client chosen, only that client's lines load and the bulk buttons appear. With an
        ' empty C_ID every client is listed and the bulk actions stay hidden.
        If C_ID <> "" Then
            sql = sql & " and C.ID='" & C_ID & "' "
            B_Return_All.Visible = True
            B_Sell_All.Visible = True
        Else
            B_Return_All.Visible = False
            B_Sell_All.Visible = False
        End If
        ' Dates are joined as the pickers' display text plus a time of day, so the SQL Server has
        ' to parse the pickers' format. An unchecked CB_ALL_DATES limits lines to that range.
        If CB_ALL_DATES.Checked = False Then sql = sql & "  And Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        If T_Barcode_Filter.Text <> "" Then
            sql = sql & "  and od.barcode = @Barcode_Filter "
        End If
        ' Matches lines whose Stock_ID belongs to an Inventory item with the given external
        ' reference number.
        If T_External_Ref_Number_Filter.Text <> "" Then
            sql = sql & "  and Stock_ID in (Select ID from Inventory where External_Ref_Number = @External_Ref_Number_Filter ) "
        End If
        If T_Description_Filter.Text <> "" Then
            ' Substring match: the parameter is wrapped in % on the server, so LIKE wildcards
            ' typed by the user still act as wildcards.
            sql = sql & "  and description like '%' + @Description_Filter + '%'  "
        End If

        ' Calls Filter_My_Barcodes, so the barcode list must have at least one row when this box
        ' is checked.
        If CB_Load_Filetered_Barcodes.Checked = True Then
            Filter_My_Barcodes()
            sql = sql & MyBarcodeFilter
        End If

        If CB_QTY.Checked = True Then
            ' Keeps only lines with quantity still out on consignment.
            sql = sql & "  and Qty_R > 0  "
        End If

        'check Gems Part
        sql = sql & " union all select  od.ID,od.Item_Type,od.Inventory_Type,Od.Barcode,C.Name,o.I_ID as [Consignment#],
                    O.O_Date as [Date],o.O_ID as [Order#],od.Description,od.Price, od.QTY,od.QTY_R,
                    od.total_Price, od.Item_Discount, od.Final_Price,
                    ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount)) As [Final Price After Return],
                    Weight_Gold,case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END as [Cost] 
                ,Stock_Type,Weight_Silver,Weight_Diamond_A,Weight_Diamond_B,Weight_OS,o.Counter,
                o.Employee,OD.Stock_ID,O.C_ID , od.Money_Selling_Price,C.Wholesaler,od.Warehouse,'',''
                from Consignment_Main O, Consignment_Details od,Clients C where  od.Status='Pending' and Od.Inventory_Type= 'Stones'
            and  C.ID=O.C_ID  and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
                       and od.delete_Flag='0' and o.I_ID <>'0'  "
        ' The stones half repeats every filter because a WHERE clause applies only to its own
        ' SELECT within a UNION ALL.
        If C_ID <> "" Then
            sql = sql & " and C.ID='" & C_ID & "' "
            B_Return_All.Visible = True
            B_Sell_All.Visible = True
        Else
            B_Return_All.Visible = False
            B_Sell_All.Visible = False
        End If
        If CB_ALL_DATES.Checked = False Then sql = sql & "  And Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        If T_Barcode_Filter.Text <> "" Then
            sql = sql & "  and od.barcode = @Barcode_Filter "
        End If
        If T_External_Ref_Number_Filter.Text <> "" Then
            sql = sql & "  and Stock_ID in (Select ID from Inventory where External_Ref_Number = @External_Ref_Number_Filter ) "
        End If
        If T_Description_Filter.Text <> "" Then
            sql = sql & "  and description like '%' + @Description_Filter + '%'  "
        End If

        If CB_Load_Filetered_Barcodes.Checked = True Then
            ' Rebuilding the list here yields the same placeholder names as the first half, so one
            ' set of parameters serves both SELECTs.
            Filter_My_Barcodes()
            sql = sql & MyBarcodeFilter
        End If

        If CB_QTY.Checked = True Then
            sql = sql & "  and Qty_R > 0  "
        End If

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        ' Allows up to 360 seconds for the union query.
        cmd.CommandTimeout = 360
        ' All three filter parameters are bound every time. Any the text does not reference simply
        ' go unused.
        cmd.Parameters.Add("@Barcode_Filter", SqlDbType.NVarChar).Value = T_Barcode_Filter.Text
        cmd.Parameters.Add("@External_Ref_Number_Filter", SqlDbType.NVarChar).Value = T_External_Ref_Number_Filter.Text
        cmd.Parameters.Add("@Description_Filter", SqlDbType.NVarChar).Value = T_Description_Filter.Text
        If CB_Load_Filetered_Barcodes.Checked = True Then
            For k = 0 To MyBarcodeValues.Count - 1
                cmd.Parameters.Add("@Barcode_List" & k, SqlDbType.NVarChar).Value = MyBarcodeValues(k)
            Next
        End If
        ' Clear empties the rows but keeps the columns, so Fill does not append to the rows of the
        ' previous load.
        ds_Consignment.Clear()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_Consignment)
        con.Close()
        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG.DataSource = New DataView(ds_Consignment)
        ' Deselects the first row, which exists even when no data loaded because of the blank
        ' new-entry row.
        DG.Rows(0).Selected = False
        ' Hides columns 1 to 3 (ID, Item_Type, Inventory_Type), plus the client, pricing,
        ' wholesaler and Shopify columns that the handlers still read by name.
        DG.Columns(1).Visible = False
        DG.Columns(2).Visible = False
        DG.Columns(3).Visible = False
        DG.Columns("C_ID").Visible = False
        DG.Columns("Money_Selling_Price").Visible = False
        DG.Columns("Wholesaler").Visible = False
        DG.Columns("Shopify_Product_ID").Visible = False
        DG.Columns("Shopify_Variant_ID").Visible = False

        For i = 0 To DG.Columns.Count - 1
            DG.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' Empties the quantity box so the previous entry is not reused for the newly loaded rows.
        T_Return__Sell_Qty.Text = ""
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Close()
    End Sub

    ''' <summary>
    ''' Copies the clicked row into the shared line fields and shows the action panel. Any error,
    ''' such as no selected row, is swallowed and leaves the fields as they were.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        Try
            ' The blank last row is ignored.
            If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
                ' Actions need a chosen client. With an empty C_ID nothing is copied and the panel
                ' stays hidden.
                If C_ID = "" Then
                    Exit Sub
                End If
                ID = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
                Item_Type = DG.Item("Item_Type", DG.SelectedRows(0).Index).Value.ToString
                Inventory_Type = DG.Item("Inventory_Type", DG.SelectedRows(0).Index).Value.ToString
                Barcode = DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString
                Item_Discount = DG.Item("Item_Discount", DG.SelectedRows(0).Index).Value.ToString
                Final_Price = DG.Item("Final_Price", DG.SelectedRows(0).Index).Value.ToString
                Qty = DG.Item("QTY", DG.SelectedRows(0).Index).Value.ToString
                QTY_R = DG.Item("QTY_R", DG.SelectedRows(0).Index).Value.ToString
                Weight_Gold = DG.Item("Weight_Gold", DG.SelectedRows(0).Index).Value.ToString
                Weight_Silver = DG.Item("Weight_Silver", DG.SelectedRows(0).Index).Value.ToString
                Weight_Diamond_A = DG.Item("Weight_Diamond_A", DG.SelectedRows(0).Index).Value.ToString
                Weight_Diamond_B = DG.Item("Weight_Diamond_B", DG.SelectedRows(0).Index).Value.ToString
                Weight_OS = DG.Item("Weight_OS", DG.SelectedRows(0).Index).Value.ToString
                Warehouse = DG.Item("Warehouse", DG.SelectedRows(0).Index).Value.ToString
                ' Stock_ID is read from ds_Consignment at the same row index, which matches
                ' because sorting is off.
                Stock_ID = ds_Consignment.Rows(DG.SelectedRows(0).Index)("Stock_ID")
                Panel1.Visible = True

                ' Stone lines return or sell as a whole: the box is filled with the full QTY and
                ' locked. Other lines start empty, and the Return and Sell buttons then read an
                ' empty box as 1.
                If Inventory_Type = "Stones" Then
                    T_Return__Sell_Qty.Text = Qty
                    T_Return__Sell_Qty.Enabled = False
                Else
                    T_Return__Sell_Qty.Text = ""
                    T_Return__Sell_Qty.Enabled = True
                End If

            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns part or all of the clicked line to stock. It updates the consignment line, credits
    ''' the stock record by Stock_ID, writes an audit row with the resulting balance, optionally
    ''' syncs Shopify, and adds a Client_Statement row. It relies on the fields set by
    ''' DG_CellContentClick for the clicked row.
    ''' </summary>
    Private Sub B_Return_To_Stock_Click(sender As Object, e As EventArgs) Handles B_Return_To_Stock.Click
        Try
            ' Used only to check that a row is selected. The value is discarded and the handler
            ' exits when nothing is selected.
            Dim ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        Catch
            Call LocalizedMsgBox("Need to select the row you want to return first")
            Exit Sub
        End Try

        Try
            If T_Return__Sell_Qty.Text = "" Then
                ' An empty box means one unit.
                T_Return__Sell_Qty.Text = "1"
            End If
            ' Non-numeric text, or a QTY_R left empty because no row was clicked, makes CInt
            ' throw, and the Catch shows the quantity message.
            If CInt(T_Return__Sell_Qty.Text) > CInt(QTY_R) Then
                Call LocalizedMsgBox("You do not have enough QTY to Return")
            End If
        Catch
            Call LocalizedMsgBox("Need to select the correct return QTY ")
        End Try

        Dim Rep = LocalizedMsgBox("Are you sure you want to Return to stock the Selected Entry ?", vbYesNo + vbQuestion + vbDefaultButton2, "Confirm Return !")

        If Rep = vbYes Then
            ' Returning at least the remaining quantity closes the line as Returned. Otherwise
            ' QTY_R is reduced: QTY_R 5 with 2 returned leaves 3, while 5 returned marks it
            ' Returned.
            If CInt(QTY_R) <= CInt(T_Return__Sell_Qty.Text) Then
                sql = " Update Consignment_Details set Status='Returned',Delete_Date='" & Now & "',Delete_User ='" & Frm_Login.T_USER.Text.ToUpper & "',Modified_By='" & Frm_Login.T_USER.Text.ToUpper & "' where ID= N'" & DG.Item(1, DG.SelectedRows(0).Index).Value.ToString & "'"
            Else
                sql = " Update Consignment_Details set Qty_R= QTY_R - @Return_Qty ,Modified_By='" & Frm_Login.T_USER.Text.ToUpper & "' where ID= N'" & DG.Item(1, DG.SelectedRows(0).Index).Value.ToString & "'"
            End If
            cmd = New SqlCommand(sql, con)
            ' Bound for both texts. The status-only update does not reference it.
            cmd.Parameters.Add("@Return_Qty", SqlDbType.Int).Value = CInt(T_Return__Sell_Qty.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The parentheses group the three order types, so Piece is required for each of them
            ' here.
            If (Inventory_Type = "Purchase Order" Or
                    Inventory_Type = "Gold PO" Or
                    Inventory_Type = "Diamond PO") And Item_Type = "Piece" Then
                sql = "Update Inventory set Qty= QTY + @Return_Qty where ID='" & Stock_ID & "'"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Return_Qty", SqlDbType.Int).Value = CInt(T_Return__Sell_Qty.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                sql = "Select Qty,G_Weight_Gold,Warehouse from Inventory where ID='" & Stock_ID & "' "
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim Ds3 As DataTable = New DataTable()
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Ds3)
                con.Close()
                Dim StockQty, StockWeight As String
                StockQty = CStr(Ds3.Rows(0).ItemArray(0))
                StockWeight = CStr(Ds3.Rows(0).ItemArray(1))
                Warehouse = CStr(Ds3.Rows(0).ItemArray(2))

                sql = "Insert into inventory_Audit_log (Weight_Gold,Stock_Qty,Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client) values (  '" & StockWeight & "','" & StockQty & "','" & Warehouse & "','" & Frm_Login.T_USER.Text & "','" & Barcode & "','" & DG.Item(9, DG.SelectedRows(0).Index).Value.ToString & "',@Audit_Qty,'" & Now & "','Consignment Return Stock','" & Replace(T_Client_Name.Text, "'", " ") & "' )"
                cmd = New SqlCommand(sql, con)
                ' The audit quantity is the entered amount with a minus sign prefixed, so entering
                ' 2 stores "-2".
                cmd.Parameters.Add("@Audit_Qty", SqlDbType.NVarChar).Value = "-" & T_Return__Sell_Qty.Text
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                'Update Website
                If Frm_Main.Sync_Website_Qty = "1" Then
                    ' Same website sync rule as the bulk return. Only Shopify is acted on, using
                    ' the re-read stock quantity and the variant ID of the selected row.
                    If Frm_Main.Website_Integration_URL = "" Or
                      Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "" Then
                    ElseIf Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                        If DG.Item("Shopify_Variant_ID", DG.SelectedRows(0).Index).Value.ToString <> "" Then
                            Dim Is_Synched = Cls_Other_Functions.UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, DG.Item("Shopify_Variant_ID", DG.SelectedRows(0).Index).Value.ToString, CInt(StockQty))
                        End If

                    ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
                    End If
                End If


            ElseIf Inventory_Type = "Purchase Order" And Item_Type = "Bulk" Then
                ' Adds the entered quantity and the line's full gold plus silver weight. The
                ' weight added does not depend on how many units are returned.
                sql = "Update Inventory set Qty= QTY + @Return_Qty,
                    G_Weight_Gold= G_Weight_Gold +" & CDbl(Weight_Gold) + CDbl(Weight_Silver) & "
                            where ID='" & Stock_ID & "'"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Return_Qty", SqlDbType.Int).Value = CInt(T_Return__Sell_Qty.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                sql = "Select Qty,G_Weight_Gold,Warehouse from Inventory where ID='" & Stock_ID & "' "
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim Ds3 As DataTable = New DataTable()
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Ds3)
                con.Close()
                Dim StockQty, StockWeight As String
                StockQty = CStr(Ds3.Rows(0).ItemArray(0))
                StockWeight = CStr(Ds3.Rows(0).ItemArray(1))
                Warehouse = CStr(Ds3.Rows(0).ItemArray(2))

                sql = "Insert into inventory_Audit_log (Weight_Gold,Stock_Qty,Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client) values (  '" & StockWeight & "','" & StockQty & "','" & Warehouse & "','" & Frm_Login.T_USER.Text & "','" & Barcode & "','" & DG.Item(9, DG.SelectedRows(0).Index).Value.ToString & "',@Audit_Qty,'" & Now & "','Consignment Return Stock','" & Replace(T_Client_Name.Text, "'", " ") & "' )"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Audit_Qty", SqlDbType.NVarChar).Value = "-" & T_Return__Sell_Qty.Text
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            ElseIf Inventory_Type = "Production" Then
                sql = "Update Inventory set Qty= QTY + @Return_Qty where ID='" & Stock_ID & "'"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Return_Qty", SqlDbType.Int).Value = CInt(T_Return__Sell_Qty.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                sql = "Select Qty,G_Weight_Gold,Warehouse from Inventory where ID='" & Stock_ID & "' "
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim Ds3 As DataTable = New DataTable()
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Ds3)
                con.Close()
                Dim StockQty As String
                StockQty = CStr(Ds3.Rows(0).ItemArray(0))
                Warehouse = CStr(Ds3.Rows(0).ItemArray(2))
                sql = "Insert into inventory_Audit_log (Weight_Gold,Stock_Qty,Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client) values (  '0','" & StockQty & "','" & Warehouse & "','" & Frm_Login.T_USER.Text & "','" & Barcode & "','" & DG.Item(9, DG.SelectedRows(0).Index).Value.ToString & "',@Audit_Qty,'" & Now & "','Consignment Return Stock','" & Replace(T_Client_Name.Text, "'", " ") & "' )"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Audit_Qty", SqlDbType.NVarChar).Value = "-" & T_Return__Sell_Qty.Text
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            ElseIf Inventory_Type = "Stones" Then
                ' Adds the line's full carat sum and the entered piece count. For stones the box
                ' holds the full quantity, because the row click locks it to QTY.
                sql = "Update Stones_Inventory set 
                    Carat= Carat +" & CDbl(Weight_Diamond_A) + CDbl(Weight_Diamond_B) + CDbl(Weight_OS) & ", 
                    Stones_Qty=Stones_Qty+ @Return_Qty  where ID='" & Stock_ID & "'"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Return_Qty", SqlDbType.Int).Value = CInt(T_Return__Sell_Qty.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where ID ='" & Stock_ID & "'"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim Ds5 As DataTable = New DataTable()
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Ds5)
                con.Close()

                ' The gems audit row pairs the added carat and entered piece count with the
                ' balances re-read just before.
                sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                con.Open()
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Client_Name.Text
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Consignment Return To Stock"
                cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = CStr(CDbl(Weight_Diamond_A) + CDbl(Weight_Diamond_B) + CDbl(Weight_OS))
                cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Return__Sell_Qty.Text
                cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Ds5.Rows(0).Item("Carat").ToString
                cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Ds5.Rows(0).Item("Stones_Qty").ToString
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = Ds5.Rows(0).Item("Warehouse").ToString
                cmd.ExecuteNonQuery()
                con.Close()
            End If

            ' Reads the client's current balance so the statement row can show it unchanged before
            ' and after.
            sql = "Select Account_balance,Account_Balance_Gold from clients where id='" & C_ID & "'"
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DS1 As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DS1)
            con.Close()

            DG_TEMP.DataSource = DS1
            Dim Balance, Balance_Gold As String
            Balance = DG_TEMP.Item(0, 0).Value.ToString
            Balance_Gold = DG_TEMP.Item(1, 0).Value.ToString


            ' Adds a statement row with the line's Final_Price as Debit, zero Credit and equal
            ' before and after balances, referencing the line ID and the barcode. A Final_Price of
            ' 540 is logged as Debit 540 while the balance stays the same.
            sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority,Remarks) values (N'" & Warehouse & "',N'" & Now & "',N'" & Final_Price & "','0','" & Balance & "','" & Balance & "','Consignment Return',N'" & C_ID & "','" & ID & "','2','" & Barcode & "')"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        ' Reached even when the user declined. It hides the panel and reloads the grid, which also
        ' clears the quantity box.
        Panel1.Visible = False
        Call B_Load_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Sells part or all of the clicked line through the sales order form. The quantity is added
    ''' back to stock, the item is placed on the order, its discount and price are set, and the
    ''' consignment line is closed or reduced. It uses the fields set by DG_CellContentClick, so a
    ''' row must be clicked first.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Sell_Item.Click
        Try
            ' Checks only that a row is selected, and exits with a message if none is.
            Dim ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        Catch
            Call LocalizedMsgBox("Need to select the row you want to Sell")
            Exit Sub
        End Try

        Try
            If T_Return__Sell_Qty.Text = "" Then
                ' An empty box means one unit.
                T_Return__Sell_Qty.Text = "1"
            End If
            ' CInt throws on non-numeric text or an empty QTY_R, and the Catch then shows the
            ' quantity message.
            If CInt(T_Return__Sell_Qty.Text) > CInt(QTY_R) Then
                Call LocalizedMsgBox("You do not have enough QTY to Sell")
            End If
        Catch
            Call LocalizedMsgBox("Need to select the correct Sell QTY ")
        End Try

        Dim Rep = LocalizedMsgBox("Are you sure you want to Sell the Selected Entry ?", vbYesNo + vbQuestion + vbDefaultButton2, "Confirm !")

        If Rep = vbYes Then
            ' As in the bulk sell, an open sales order must be free or belong to this client.
            If (Frm_Operations_Sales_Order.C_ID = "" Or Frm_Operations_Sales_Order.C_ID = C_ID) Then

                ' Prepares a new sales order for this client when none is open. Setting the form's
                ' C_ID means later sells for the same client go straight to adding items.
                If Frm_Operations_Sales_Order.C_ID = "" Then
                    ' Beyond the fields used by the bulk sell, this select also brings Town,
                    ' State, PostCode and Account_Balance_Gold. Their positions (7, 8, 9) are used
                    ' below.
                    sql = " select id ,Name,Account_Balance, Mobile, Email,Address, Fidelity_Discount, 
                Town, State, PostCode,Wholesaler ,Account_Balance_Gold from clients where ID='" & C_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    adp = New SqlDataAdapter(cmd)
                    Dim DS5 As DataTable = New DataTable()
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DS5)
                    con.Close()
                    DG_TEMP.DataSource = DS5
                    Dim str = DG_TEMP.Item(6, 0).Value.ToString
                    Frm_Operations_Sales_Order.Receiver = "New Order"
                    Frm_Operations_Sales_Order.Order_Return_Flag = "1"
                    Frm_Operations_Sales_Order.C_ID = DG_TEMP.Item("id", 0).Value.ToString
                    Frm_Operations_Sales_Order.T_Client_Name.Text = DG_TEMP.Item("Name", 0).Value.ToString
                    Frm_Operations_Sales_Order.Balance_Before = DG_TEMP.Item("Account_Balance", 0).Value.ToString
                    Frm_Operations_Sales_Order.L_Balance.Text = "Balance " & DG_TEMP.Item("Account_Balance", 0).Value.ToString
                    Frm_Operations_Sales_Order.Balance_Before_Gold = DG_TEMP.Item("Account_Balance_Gold", 0).Value.ToString
                    Frm_Operations_Sales_Order.Mobile = DG_TEMP.Item("Mobile", 0).Value.ToString
                    Frm_Operations_Sales_Order.Email = DG_TEMP.Item("Email", 0).Value.ToString
                    Frm_Operations_Sales_Order.Address = DG_TEMP.Item("Address", 0).Value.ToString
                    Frm_Operations_Sales_Order.Client_Discount = DG_TEMP.Item("Fidelity_Discount", 0).Value.ToString
                    Frm_Operations_Sales_Order.Wholesaler = DG_TEMP.Item("Wholesaler", 0).Value.ToString
                    Frm_Operations_Sales_Order.T_INVOICE_REMARKS.Text = "Items Coming From Consignment Order"
                    ' Town, State and PostCode are appended to Address, each on a new line, and
                    ' only when not blank. An address with town and postcode but no state gives
                    ' three lines.
                    If DG_TEMP.Item(7, 0).Value.ToString.Trim <> "" Then
                        Frm_Operations_Sales_Order.Address += ControlChars.NewLine + DG_TEMP.Item(7, 0).Value.ToString
                    End If
                    If DG_TEMP.Item(8, 0).Value.ToString.Trim <> "" Then
                        Frm_Operations_Sales_Order.Address += ControlChars.NewLine + DG_TEMP.Item(8, 0).Value.ToString
                    End If
                    If DG_TEMP.Item(9, 0).Value.ToString.Trim <> "" Then
                        Frm_Operations_Sales_Order.Address += ControlChars.NewLine + DG_TEMP.Item(9, 0).Value.ToString
                    End If
                    Frm_Operations_Sales_Order.T_S_Barcode.Focus()
                    Call Frm_Operations_Sales_Order.Show()
                End If

                If Inventory_Type = "Purchase Order" Or
                    Inventory_Type = "Diamond PO" And Item_Type = "Piece" Then
                    ' Adds the entered quantity back to the stock record by Stock_ID before the
                    ' item is searched for on the sales order form.
                    sql = "Update Inventory set Qty= QTY + @Sell_Qty where ID='" & Stock_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Sell_Qty", SqlDbType.Int).Value = CInt(T_Return__Sell_Qty.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                ElseIf Inventory_Type = "Purchase Order" And Item_Type = "Bulk" Then
                    sql = "Update Inventory set Qty= QTY + @Sell_Qty, 
                    G_Weight_Gold= G_Weight_Gold +" & CDbl(Weight_Gold) + CDbl(Weight_Silver) & " where ID='" & Stock_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Sell_Qty", SqlDbType.Int).Value = CInt(T_Return__Sell_Qty.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                ElseIf Inventory_Type = "Production" Then
                    sql = "Update Inventory set Qty= QTY + @Sell_Qty
                        where ID='" & Stock_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Sell_Qty", SqlDbType.Int).Value = CInt(T_Return__Sell_Qty.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()


                ElseIf Inventory_Type = "Stones" Then
                    ' Carat is credited by the full stone weight sum and pieces by the entered
                    ' amount. For stones that amount is the full QTY, because the row click locks
                    ' the box.
                    sql = "Update Stones_Inventory set Carat= Carat +" & CDbl(Weight_Diamond_A) + CDbl(Weight_Diamond_B) + CDbl(Weight_OS) & ", Stones_Qty=Stones_Qty+ @Sell_Qty  where ID='" & Stock_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Sell_Qty", SqlDbType.Int).Value = CInt(T_Return__Sell_Qty.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If

                If Inventory_Type = "Stones" Then
                    Frm_Operations_Sales_Order.RB_Gems_Inventory.Checked = True
                    Frm_Operations_Sales_Order.T_S_Barcode.Text = Barcode
                    Frm_Operations_Sales_Order.T_Stone_Qty.Text = T_Return__Sell_Qty.Text
                    Frm_Operations_Sales_Order.T_Carat.Text = Weight_Diamond_A
                    ' The line's warehouse is passed so the search on the sales order form uses
                    ' it.
                    Frm_Operations_Sales_Order.CB_Warehouse.Text = Warehouse
                    Frm_Operations_Sales_Order.B_Search_Click(Nothing, Nothing)
                    ' With automatic add off, the first search result is selected and added
                    ' through the form's click handler.
                    If Frm_Main.Sales_Order_Automatic_Add.Trim <> "1" Then
                        Frm_Operations_Sales_Order.DG_Main.Rows(0).Selected = True
                        Frm_Operations_Sales_Order.DG_Main_CellContentClick(Nothing, Nothing)
                    End If

                ElseIf Inventory_Type = "Service" Then
                    ' Service lines are entered directly with Stock_Id "0", using values from
                    ' ds_Consignment at the selected row index.
                    Frm_Operations_Sales_Order.RB_Services.Checked = True
                    Frm_Operations_Sales_Order.Stock_Id = "0"
                    Frm_Operations_Sales_Order.T_DP_Description.Text = ds_Consignment.Rows(DG.SelectedRows(0).Index)("Description").ToString
                    Frm_Operations_Sales_Order.T_DP_Cost_Price.Text = ds_Consignment.Rows(DG.SelectedRows(0).Index)("Cost").ToString
                    Frm_Operations_Sales_Order.T_DP_Selling_Price.Text = ds_Consignment.Rows(DG.SelectedRows(0).Index)("Final_Price").ToString
                    Frm_Operations_Sales_Order.T_DP_Gold.Text = ds_Consignment.Rows(DG.SelectedRows(0).Index)("Weight_Gold").ToString
                    Frm_Operations_Sales_Order.CB_Purity.Text = ds_Consignment.Rows(DG.SelectedRows(0).Index)("Stock_Type").ToString
                    Frm_Operations_Sales_Order.T_DP_Diamonds.Text = ds_Consignment.Rows(DG.SelectedRows(0).Index)("Weight_Diamond_A").ToString
                    Frm_Operations_Sales_Order.B_DO_Proceed_Click(Nothing, Nothing)

                Else
                    Frm_Operations_Sales_Order.RB_Jewelry_Inventory.Checked = True
                    Frm_Operations_Sales_Order.T_S_Barcode.Text = Barcode
                    Frm_Operations_Sales_Order.T_Qty.Text = T_Return__Sell_Qty.Text
                    Frm_Operations_Sales_Order.CB_Warehouse.Text = Warehouse
                    Frm_Operations_Sales_Order.B_Search_Click(Nothing, Nothing)
                    If Frm_Main.Sales_Order_Automatic_Add.Trim <> "1" Then
                        Frm_Operations_Sales_Order.DG_Main.Rows(0).Selected = True
                        Frm_Operations_Sales_Order.DG_Main_CellContentClick(Nothing, Nothing)
                    End If
                    Dim Check_Set = Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All
                    If Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" And Item_Type = "Bulk" Then
                        Frm_Operations_Sales_Order.T_Weight.Text = ds_Consignment.Rows(DG.SelectedRows(0).Index)("Weight_Gold").ToString
                        ' Per-gram price is Money_Selling_Price divided by Weight_Gold, rounded to
                        ' 2 places. 1500 over 12 gives 125.
                        Frm_Operations_Sales_Order.T_SELLING_PRICE_PER_GRAM.Text = Math.Round(CDbl(ds_Consignment.Rows(DG.SelectedRows(0).Index)("Money_Selling_Price").ToString) / CDbl(ds_Consignment.Rows(DG.SelectedRows(0).Index)("Weight_Gold").ToString), 2)
                        Frm_Operations_Sales_Order.B_Proceed_Click(Nothing, Nothing)
                    End If

                End If
                ' Unlike the bulk sell, discount setting here is not wrapped in a Try, so an
                ' exception here stops the handler before the consignment line is updated.
                Frm_Operations_Sales_Order.T_Item_Discount.Text = ds_Consignment.Rows(DG.SelectedRows(0).Index)("Item_Discount").ToString
                Frm_Operations_Sales_Order.T_New_Price.Text = ds_Consignment.Rows(DG.SelectedRows(0).Index)("Final_Price").ToString
                Frm_Operations_Sales_Order.Discount_Select_Consignment()

                ' Selling at least the remaining quantity closes the line as Sold. Otherwise QTY_R
                ' drops by the amount sold: 4 with 1 sold leaves 3.
                If CInt(QTY_R) <= CInt(T_Return__Sell_Qty.Text) Then
                    sql = " Update Consignment_Details set Status='Sold',Delete_Date='" & Now & "',
                Modified_By='" & Frm_Login.T_USER.Text.ToUpper & "' where ID= N'" & DG.Item(1, DG.SelectedRows(0).Index).Value.ToString & "'"
                Else
                    sql = " Update Consignment_Details set Qty_R= QTY_R - @Sell_Qty ,Modified_By='" & Frm_Login.T_USER.Text.ToUpper & "' where ID= N'" & DG.Item(1, DG.SelectedRows(0).Index).Value.ToString & "'"
                End If
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Sell_Qty", SqlDbType.Int).Value = CInt(T_Return__Sell_Qty.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The reload shows the reduced or removed line before the panel is hidden.
                Call B_Load_Click(Nothing, Nothing)

                Panel1.Visible = False

            Else
                ' Leaves everything untouched when a sales order for another client is still open.
                Call LocalizedMsgBox("Another Sales Order is already open for a different client. you need to close it first before proceeding", vbInformation)
                Return
            End If
        End If
    End Sub

End Class
