' Reverses the stock or supplier-account effects of a production order line and handles the form's
' job-status editing, open-order printing, production-sheet printing and supplier filter lookup.
' Edit_Order reads the product row selected in DG_Product_Details and copies its
' production_details record through the scratch grid DG_Temp into form fields. It then either
' returns metal or stones to inventory with an audit entry, or debits the supplier and adds a
' 'Delete PO' statement row. Methods that touch the database share the form members sql, cmd, adp
' and con, and open and close con around each statement. Job editing needs two steps in order: a
' DG_JOBS cell click fills P_JOB_STATUS and records Current_Status, and B_UPDATE_STATUS then saves
' the panel and uses that status to decide whether to stamp Finish_Date.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Production_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Undoes what a product line of the order did, choosing the path from RB_Gold, RB_Stones or
    ''' RB_Other and reading the row selected in DG_Product_Details, so a row must be selected
    ''' before calling it. Returned stock goes back into Inventory or Stones_Inventory with an audit
    ''' entry; otherwise the supplier's dollar balance, and for gold lines the gram balance, is
    ''' reduced and a Supplier_Statement row is added. Statements run one after another, each on its
    ''' own open and close of con, so writes made before a failing step stay applied.
    ''' </summary>
    Sub Edit_Order()

        If RB_Gold.Checked = True Then


            ' DG_Temp serves as a scratch grid, and the reads below address its columns by
            ' position in this SELECT list (0 Ref_Number, 1 Weight, 2 Item_Type, 3 S_ID, 4
            ' Stock_Type through 12 Weight_Before), so reordering or inserting a column here
            ' shifts every index.
            sql = "Select Ref_Number,Weight,Item_Type,S_ID,Stock_Type,Weight_After18K,Weight_After_Silver,
                            Labor_Cost_Gram,Labor_Cost_Fixed,Weight_After,Weight_After_Platinum,Show_Prod_Sheet,Weight_Before
                        from production_details where id =@ID "

            cmd = New SqlCommand(sql, con)
            ' The record id comes from column 1 of the selected product row.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Product_Details.Item(1, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            adp = New SqlDataAdapter(cmd)
            Dim dt_temp111 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_temp111)
            con.Close()
            DG_Temp.DataSource = dt_temp111

            ' These form-level values feed the supplier calculation further down; Silver_Weight
            ' takes column 6 (Weight_After_Silver) and Platinum_Weight takes column 10
            ' (Weight_After_Platinum), while Gold_Weight takes the plain Weight column.
            Stock_Type = DG_Temp.Item(4, 0).Value.ToString
            S_ID = DG_Temp.Item(3, 0).Value.ToString
            Silver_Weight = DG_Temp.Item(6, 0).Value.ToString
            Gold_Weight = DG_Temp.Item(1, 0).Value.ToString
            Labor_Cost_Gram = DG_Temp.Item(7, 0).Value.ToString
            Labor_Cost_Fixed = DG_Temp.Item(8, 0).Value.ToString
            Weight_After18K = DG_Temp.Item(5, 0).Value.ToString
            Platinum_Weight = DG_Temp.Item(10, 0).Value.ToString
            Weight_Before = DG_Temp.Item(12, 0).Value.ToString.Trim
            ' Any value other than "1" after trimming, including an empty cell, becomes "0".
            If DG_Temp.Item(11, 0).Value.ToString.Trim = "1" Then
                Show_Prod_Sheet = "1"
            Else
                Show_Prod_Sheet = "0"
            End If

            ' Column 18 of the selected product row decides the path: "1" puts the piece back into
            ' Inventory and writes an audit entry, and any other value debits the supplier
            ' instead.
            If DG_Product_Details.Item(18, DG_Product_Details.SelectedRows(0).Index).Value.ToString.Trim = "1" Then

                ' Bulk items carry their gold weight in the inventory row, so the line's Weight is
                ' added back along with one unit; other items only regain the unit. CAST turns the
                ' text parameter into a float on the server.
                If DG_Temp.Item(2, 0).Value.ToString = "Bulk" Then

                    sql = "Update Inventory set qty=qty +1,  G_Weight_Gold = G_Weight_Gold + CAST(@Weight AS float) where Barcode = @Barcode "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = DG_Temp.Item(1, 0).Value.ToString
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Temp.Item(0, 0).Value.ToString
                    con.Open()

                    cmd.ExecuteNonQuery()
                    con.Close()

                Else

                    sql = "Update Inventory set qty=qty +1 where Barcode = @Barcode "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Temp.Item(0, 0).Value.ToString
                    con.Open()

                    cmd.ExecuteNonQuery()
                    con.Close()
                End If


                ' Only rows with delete_flag '0' are read; if none matches the barcode, dt stays
                ' empty and dt.Rows(0) below raises an exception after the inventory update has
                ' already run.
                sql = "select G_Weight_Gold,QTY  from Inventory  where Barcode=@Barcode  and delete_flag='0' "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Temp.Item(0, 0).Value.ToString
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable

                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()


                ' The log row always records a quantity of '1' and an empty description, with
                ' G_Weight_Gold holding the weight returned by this edit and Weight_Gold and
                ' Stock_Qty holding the inventory totals just read.
                sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description, Qty,
                        G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,@Remarks,
            @Barcode,'','1',@G_Weight_Gold,@Entry_Date,
            'Production Gold Bulk Edit Delete',@Weight_Gold,@Stock_Qty )"

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                ' The warehouse comes from the form's CB_Warehouse selection, not from the
                ' inventory row.
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = "Production Import EDIT- PO:" & PO_ID
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Temp.Item(0, 0).Value.ToString
                cmd.Parameters.Add("@G_Weight_Gold", SqlDbType.NVarChar).Value = DG_Temp.Item(1, 0).Value.ToString
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = CStr(dt.Rows(0)("G_Weight_Gold"))
                cmd.Parameters.Add("@Stock_Qty", SqlDbType.NVarChar).Value = CStr(dt.Rows(0)("QTY"))
                con.Open()

                cmd.ExecuteNonQuery()
                con.Close()

            Else


                '------------------- Update supplier status
                sql = "Select Account_Balance,Account_Balance_Gold,Production_Loss_Benefit from suppliers where ID=@S_ID"
                ' Binding the supplier row to DG_Temp replaces the production record shown there,
                ' which is why every production value needed later was copied into fields first.
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID

                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt_temp11 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_temp11)
                con.Close()
                DG_Temp.DataSource = dt_temp11
                Supplier_Balance_Before = DG_Temp.Item(0, 0).Value.ToString
                Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString
                ' Production_Loss_Benefit chooses, further down, which weight the gram debit is
                ' based on.
                Prod_Loss_Benefit = DG_Temp.Item(2, 0).Value.ToString.Trim


                ' Silver and platinum lines charge the supplier labour plus the metal's value at
                ' the Frm_Main buying price, all in dollars; gold lines charge only labour in
                ' dollars and move the metal through the gram balance instead. Example for silver:
                ' weight 20, Labor_Cost_Gram 2 and Labor_Cost_Fixed 5 give Supplier_USD 45; with
                ' Silver_925_Buying at 0.9 the metal value is 18, so a balance of 1000 becomes
                ' 937.
                If Stock_Type = "Silver" Then

                    Supplier_USD = (Silver_Weight * Labor_Cost_Gram) + Labor_Cost_Fixed

                    Dim Silver_Gold As String = Silver_Weight * Frm_Main.Silver_925_Buying

                    Supplier_Balance_After = Supplier_Balance_Before - Supplier_USD - Silver_Gold


                ElseIf Stock_Type = "Platinum" Then

                    Supplier_USD = (Platinum_Weight * Labor_Cost_Gram) + Labor_Cost_Fixed

                    Dim Plat As String = Platinum_Weight * Frm_Main.Platinum_Buying
                    Supplier_Balance_After = Supplier_Balance_Before - Supplier_USD - Plat

                Else

                    ' Example for gold: weight 10, Labor_Cost_Gram 3 and Labor_Cost_Fixed 4 give
                    ' 34, taken from the dollar balance only.
                    Supplier_USD = (Gold_Weight * Labor_Cost_Gram) + Labor_Cost_Fixed
                    Supplier_Balance_After = Supplier_Balance_Before - Supplier_USD

                End If

                ' DG_Temp still holds the supplier row here, so this re-reads the same
                ' Account_Balance_Gold value taken earlier.
                Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString
                If Stock_Type <> "Silver" And Stock_Type <> "Platinum" Then

                    ' With Production_Loss_Benefit "1" the gram debit is based on Weight_After18K,
                    ' otherwise on the line's Weight. Frm_Main.Main_Gold_Fund_Type then picks the
                    ' scaling: "750" leaves the weight as is, "999" multiplies by 750/999 and any
                    ' other value by 750/995. So 10 g becomes 10, about 7.508 or about 7.538 g
                    ' respectively.
                    If Prod_Loss_Benefit.Trim = "1" Then
                        If Frm_Main.Main_Gold_Fund_Type = "750" Then
                            Supplier_Gold = (Weight_After18K) * 750 / 750

                        ElseIf Frm_Main.Main_Gold_Fund_Type = "999" Then
                            Supplier_Gold = (Weight_After18K) * 750 / 999
                        Else
                            Supplier_Gold = (Weight_After18K) * 750 / 995
                        End If
                    Else

                        If Frm_Main.Main_Gold_Fund_Type = "750" Then
                            Supplier_Gold = (Gold_Weight) * 750 / 750

                        ElseIf Frm_Main.Main_Gold_Fund_Type = "999" Then
                            Supplier_Gold = (Gold_Weight) * 750 / 999
                        Else
                            Supplier_Gold = (Gold_Weight) * 750 / 995
                        End If
                    End If

                    ' Only gold lines reduce the gram balance; silver and platinum leave it
                    ' unchanged and log a gram debit of "0".
                    Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold - Supplier_Gold
                Else
                    Supplier_Gold = "0"
                    Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold
                End If

                ' An empty result, or the literal text "Nothing", falls back to the balance read
                ' before, so the update below never writes a blank balance.
                If Supplier_Balance_After_Gold = "" Or Supplier_Balance_After_Gold = "Nothing" Then
                    Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold
                End If

                If Supplier_Balance_After = "" Or Supplier_Balance_After = "Nothing" Then
                    Supplier_Balance_After = Supplier_Balance_Before
                End If

                ' Both balances are passed as NVarChar text and converted by the server to the
                ' column types.
                sql = " Update Suppliers set Account_Balance = @Account_Balance,Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Supplier_Balance_After
                cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Supplier_Balance_After_Gold
                cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' The statement row records the debit in both units with zero credits, the before
                ' and after balances, the fixed reference 'Delete PO' and priority '2'. It is tied
                ' to the order through R_ID, taken from T_PO_Number.
                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'Delete PO',@S_ID,@R_ID,'2')"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Debit_Dollar", SqlDbType.NVarChar).Value = Supplier_USD
                cmd.Parameters.Add("@Balance_Before_Dollar", SqlDbType.NVarChar).Value = Supplier_Balance_Before
                cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = Supplier_Balance_After
                cmd.Parameters.Add("@Debit_Grams", SqlDbType.NVarChar).Value = Supplier_Gold
                cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Supplier_Balance_Before_Gold
                cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Supplier_Balance_After_Gold
                cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
                cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_PO_Number.Text
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If


        ElseIf RB_Stones.Checked = True Then

            ' For stones the supplier id comes from column 29 of the selected product row rather
            ' than from the production record.
            S_ID = DG_Product_Details.Item(29, DG_Product_Details.SelectedRows(0).Index).Value.ToString

            ' Column positions used below follow this list: 0 Ref_Number, 1 Cachette_Number, 2
            ' Carat, 3 Stones_Qty, 4 Total_Cost_Price, 5 Show_Prod_Sheet.
            sql = "Select Ref_Number,Cachette_Number,Carat,Stones_Qty,Total_Cost_Price ,Show_Prod_Sheet
                    from production_details where
                    id =@ID "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Product_Details.Item(1, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            adp = New SqlDataAdapter(cmd)
            Dim dt_temp111 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_temp111)
            con.Close()
            DG_Temp.DataSource = dt_temp111
            Total_Cost_Price = DG_Temp.Item(4, 0).Value.ToString
            Show_Prod_Sheet = DG_Temp.Item(5, 0).Value.ToString.Trim
            ' Column 27 of the selected product row plays the part that column 18 plays for gold:
            ' "1" returns the stones to Stones_Inventory, and anything else debits the supplier.
            If DG_Product_Details.Item(27, DG_Product_Details.SelectedRows(0).Index).Value.ToString.Trim = "1" Then

                Dim Barcode_To_Query As String
                ' The inventory barcode is Ref_Number when that is not empty and Cachette_Number
                ' otherwise. The two updates differ only in that choice, which Barcode_To_Query
                ' keeps for the balance read and the log.
                If DG_Temp.Item(0, 0).Value.ToString <> "" Then


                    ' Both stone count and carat weight are added back, each cast from text to
                    ' float on the server; for example 12 stones and 1.5 ct raise a row holding 30
                    ' stones and 4.0 ct to 42 and 5.5.
                    sql = "Update Stones_Inventory set Stones_qty=Stones_qty + CAST(@Stones AS float),  Carat = Carat + CAST(@Carat AS float) where Barcode = @Barcode "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = DG_Temp.Item(3, 0).Value.ToString
                    cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = DG_Temp.Item(2, 0).Value.ToString
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Temp.Item(0, 0).Value.ToString
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    Barcode_To_Query = DG_Temp.Item(0, 0).Value.ToString
                Else

                    sql = "Update Stones_Inventory set Stones_qty=Stones_qty + CAST(@Stones AS float),  Carat = Carat + CAST(@Carat AS float) where Barcode = @Barcode "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = DG_Temp.Item(3, 0).Value.ToString
                    cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = DG_Temp.Item(2, 0).Value.ToString
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Temp.Item(1, 0).Value.ToString
                    con.Open()

                    cmd.ExecuteNonQuery()
                    con.Close()
                    Barcode_To_Query = DG_Temp.Item(1, 0).Value.ToString
                End If

                '--------------------- Get Balance
                sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where Barcode =@Barcode "
                ' If the barcode matches no row, dt stays empty and dt.Rows(0) below raises an
                ' exception after the inventory update has already run.
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode_To_Query
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()


                Dim CT_Balance As String = dt.Rows(0)("Carat") ' balance after transaction
                Dim Stones_Balance As String = dt.Rows(0)("Stones_Qty") ' balance after transaction

                sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                con.Open()
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode_To_Query
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = "N/A"
                ' The action text names the order through PO_ID, while CT and Stones record the
                ' amounts returned, taken from the production record still bound to DG_Temp.
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Production Import Delete - PO:" & PO_ID
                cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = DG_Temp.Item(2, 0).Value.ToString
                cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = DG_Temp.Item(3, 0).Value.ToString
                cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = CT_Balance
                cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Balance
                ' The warehouse is taken from the inventory row itself, unlike the gold path,
                ' which uses CB_Warehouse.
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = dt.Rows(0)("Warehouse")
                cmd.ExecuteNonQuery()
                con.Close()

            Else


                '------------------- Update supplier status
                sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@S_ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID

                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt_temp11 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_temp11)
                con.Close()
                DG_Temp.DataSource = dt_temp11
                Supplier_Balance_Before = DG_Temp.Item(0, 0).Value.ToString
                Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString

                ' Stones carry no gram debit, and the gold balance is written back unchanged. The
                ' whole Total_Cost_Price saved from the production record is taken from the dollar
                ' balance, so a balance of 500 with a cost of 120 becomes 380.
                Supplier_Gold = 0
                Supplier_USD = Total_Cost_Price
                Supplier_Balance_After = Supplier_Balance_Before - Supplier_USD
                Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold
                sql = " Update Suppliers set Account_Balance = @Account_Balance,Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Supplier_Balance_After
                cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Supplier_Balance_After_Gold
                cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
                con.Open()

                cmd.ExecuteNonQuery()
                con.Close()


                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'Delete PO',@S_ID,@R_ID,'2')"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Debit_Dollar", SqlDbType.NVarChar).Value = Supplier_USD
                cmd.Parameters.Add("@Balance_Before_Dollar", SqlDbType.NVarChar).Value = Supplier_Balance_Before
                cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = Supplier_Balance_After
                cmd.Parameters.Add("@Debit_Grams", SqlDbType.NVarChar).Value = Supplier_Gold
                cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Supplier_Balance_Before_Gold
                cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Supplier_Balance_After_Gold
                cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
                cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_PO_Number.Text
                con.Open()

                cmd.ExecuteNonQuery()
                con.Close()

            End If

        ElseIf RB_Other.Checked = True Then

            ' Other products have no production record read here: the supplier id comes from
            ' column 10 and the dollar amount from column 4 of the selected product row.
            S_ID = DG_Product_Details.Item(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            '------------------- Update supplier status
            sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@S_ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID

            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt_temp11 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_temp11)
            con.Close()
            DG_Temp.DataSource = dt_temp11
            Supplier_Balance_Before = DG_Temp.Item(0, 0).Value.ToString
            Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString

            Supplier_Gold = 0
            ' Example: a balance of 800 and a grid amount of 150 leave 650; the gram balance is
            ' rewritten unchanged and the statement logs a gram debit of 0.
            Supplier_USD = DG_Product_Details.Item(4, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Supplier_Balance_After = Supplier_Balance_Before - Supplier_USD
            Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold
            sql = " Update Suppliers set Account_Balance = @Account_Balance,Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Supplier_Balance_After
            cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Supplier_Balance_After_Gold
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
            con.Open()

            cmd.ExecuteNonQuery()
            con.Close()


            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'Delete PO',@S_ID,@R_ID,'2')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Debit_Dollar", SqlDbType.NVarChar).Value = Supplier_USD
            cmd.Parameters.Add("@Balance_Before_Dollar", SqlDbType.NVarChar).Value = Supplier_Balance_Before
            cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = Supplier_Balance_After
            cmd.Parameters.Add("@Debit_Grams", SqlDbType.NVarChar).Value = Supplier_Gold
            cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Supplier_Balance_Before_Gold
            cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Supplier_Balance_After_Gold
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
            cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_PO_Number.Text
            con.Open()

            cmd.ExecuteNonQuery()
            con.Close()

        End If

    End Sub

    Private Sub PB_Gallery1_Click(sender As Object, e As EventArgs) Handles PB_Gallery1.Click

    End Sub

    ''' <summary>
    ''' Rebuilds Z_MO from the orders currently listed in DG_Products, so it holds only the rows the
    ''' grid shows at that moment, and then opens Frm_Print_Production_Open_Orders.
    ''' </summary>
    Private Sub B_PRINT_Click_1(sender As Object, e As EventArgs) Handles B_PRINT.Click

        ' Every existing Z_MO row is deleted first, so rows from an earlier print never mix with
        ' the current list.
        sql = " Delete  Z_MO  "
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Dim Current_Row = 0
        ' The loop stops before the last grid row, the empty row for a new entry, which is never
        ' copied. With no orders listed nothing is copied.
        Do Until Current_Row = DG_Products.RowCount - 1
            sql = "insert into  Z_MO (Ref_Number,Entry_Date, Delivery_Date, Name, Description)
                    Values (@Ref_Number,@Entry_Date, @Delivery_Date, @Name, @Description
                    )"

            cmd = New SqlClient.SqlCommand(sql, con)

            ' Columns are addressed by name here, so the grid's column names must match these
            ' strings; Received_Date is stored as the entry date.
            cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Products.Item("Ref_Number", Current_Row).Value.ToString
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = DG_Products.Item("Received_Date", Current_Row).Value.ToString
            ' Removing " 12:00:00 AM" keeps only the date part when the value carries a midnight
            ' time in that exact format; any other time, or a differently formatted value, is left
            ' as is.
            cmd.Parameters.Add("@Delivery_Date", SqlDbType.NVarChar).Value = DG_Products.Item("Expected_Delivery_Date", Current_Row).Value.ToString.Replace(" 12:00:00 AM", "")
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DG_Products.Item("Name", Current_Row).Value.ToString
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Products.Item("Description", Current_Row).Value.ToString
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Current_Row = Current_Row + 1
        Loop

        ' The form opens only after every row has been inserted.
        Frm_Print_Production_Open_Orders.Show()

    End Sub

    ''' <summary>
    ''' Changing the status selection writes nothing; the chosen text is only read when
    ''' B_UPDATE_STATUS is clicked.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_STATUS_JOB.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Saves the edited weights and status of the job selected in DG_JOBS. It relies on
    ''' DG_JOBS_CellContentClick having run first, since that fills the panel and sets
    ''' Current_Status.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B_UPDATE_STATUS.Click

        If CB_STATUS_JOB.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Job Status is mandatory!")
            Exit Sub
        End If
        ' Empty weight boxes are saved as "0", and the boxes themselves show that value
        ' afterwards.
        If T_WEIGHT_BEFORE.Text = "" Then
            T_WEIGHT_BEFORE.Text = "0"
        End If
        If T_WEIGHT_AFTER.Text = "" Then
            T_WEIGHT_AFTER.Text = "0"
        End If
        ' Finish_Date is stamped only when the job moves into Finished from another status. Saving
        ' a job that was already Finished keeps its earlier date, and moving a job away from
        ' Finished leaves the date in place.
        If CB_STATUS_JOB.Text = "Finished" And Current_Status <> "Finished" Then

            sql = "Update Production_Details  
            Set Weight_Before=@Weight_Before, 
            Weight_After=@Weight_After,
            Status=@Status  , Finish_Date=@Finish_Date
            Where ID =@ID "

        Else

            sql = "Update Production_Details  
            Set  Weight_Before=@Weight_Before, 
            Weight_After=@Weight_After,
            Status=@Status   
            Where ID =@ID "

        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Weight_Before", SqlDbType.NVarChar).Value = T_WEIGHT_BEFORE.Text
        cmd.Parameters.Add("@Weight_After", SqlDbType.NVarChar).Value = T_WEIGHT_AFTER.Text
        cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = CB_STATUS_JOB.Text
        ' The parameter is added in both cases; the statement without Finish_Date does not refer
        ' to it.
        cmd.Parameters.Add("@Finish_Date", SqlDbType.NVarChar).Value = CStr(Now)
        ' The row id comes from the "Id" column of the currently selected row, which need not be
        ' the row whose cell was clicked if the selection has changed since.
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_JOBS.Item("Id", DG_JOBS.SelectedRows(0).Index).Value.ToString
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        P_JOB_STATUS.Visible = False

        Load_Job_Status()


    End Sub

    ''' <summary>
    ''' Closes the panel without writing anything; the values typed into it stay in the controls
    ''' until the next cell click overwrites them.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_CANCEL.Click

        P_JOB_STATUS.Visible = False

        Load_Job_Status()

    End Sub

    ''' <summary>
    ''' Fills the status panel from the selected DG_JOBS row and records its status in
    ''' Current_Status, the value the save handler compares against when deciding on Finish_Date.
    ''' Values come from SelectedRows(0), so at least one row must be selected.
    ''' </summary>
    Private Sub DG_JOBS_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_JOBS.CellContentClick

        Current_Status = DG_JOBS.Item("Status", DG_JOBS.SelectedRows(0).Index).Value.ToString
        T_WEIGHT_BEFORE.Text = DG_JOBS.Item("Weight_Before", DG_JOBS.SelectedRows(0).Index).Value.ToString
        T_WEIGHT_AFTER.Text = DG_JOBS.Item("Weight_After", DG_JOBS.SelectedRows(0).Index).Value.ToString
        Current_Status = DG_JOBS.Item("Status", DG_JOBS.SelectedRows(0).Index).Value.ToString
        CB_STATUS_JOB.Text = DG_JOBS.Item("Status", DG_JOBS.SelectedRows(0).Index).Value.ToString
        P_JOB_STATUS.Visible = True


    End Sub

    ''' <summary>
    ''' Only shows the summary report form; no data is prepared here, unlike B_PRINT, which fills
    ''' Z_MO first.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click

        Frm_Reports_Torrinia_Summary.Show()

    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        Frm_Reports_Torrinia_Summary2.Show()

    End Sub

    ''' <summary>
    ''' Frm_Main.Dynamic_Print_Layouts "1" selects the dynamic layout form, and any other value
    ''' selects the email layout. Both receive the PO number and this form's Email value before Show
    ''' is called.
    ''' </summary>
    Private Sub B_Print_Prod_Sheet_Click_1(sender As Object, e As EventArgs) Handles B_Print_Prod_Sheet.Click

        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            Frm_Print_Production_Order_Dynamic.PO_Number = T_PO_Number.Text
            Frm_Print_Production_Order_Dynamic.Email = Email
            Frm_Print_Production_Order_Dynamic.Show()
        Else
            Frm_Print_Production_Order_Email.PO_Number = T_PO_Number.Text
            Frm_Print_Production_Order_Email.Email = Email
            Frm_Print_Production_Order_Email.Show()
        End If

    End Sub

    ''' <summary>
    ''' Resolves the chosen supplier name to its ID in S_ID_Filter. Any failure, including a name
    ''' with no match (Rows(0) on an empty table), leaves S_ID_Filter as "" and closes the
    ''' connection; the nested Try ignores an error from closing it.
    ''' </summary>
    Private Sub CB_Supplier_Filter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier_Filter.SelectedIndexChanged

        Try
            sql = "Select ID from Suppliers where name=@Name"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = CB_Supplier_Filter.Text

            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt_temp11 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_temp11)
            con.Close()

            ' If several suppliers share the name, the first row returned is used.
            S_ID_Filter = dt_temp11.Rows(0).ItemArray(0)
        Catch
            S_ID_Filter = ""
            Try
                con.Close()
            Catch
            End Try
        End Try

    End Sub

    Private Sub TP_Summary_Click(sender As Object, e As EventArgs) Handles TP_Summary.Click

    End Sub

    ''' <summary>
    ''' P_SMS is shown exactly while CB_Send_SMS is checked.
    ''' </summary>
    Private Sub CB_Send_SMS_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Send_SMS.CheckedChanged

        If CB_Send_SMS.Checked = True Then
            P_SMS.Visible = True
        Else
            P_SMS.Visible = False
        End If


    End Sub

    Private Sub P_Product_Totals_Enter(sender As Object, e As EventArgs) Handles P_Product_Totals.Enter

    End Sub
End Class
