' Reverses the effects of one selected production-order detail row when that row is deleted,
' choosing the path from whichever of RB_Gold, RB_Stones or RB_Other is checked. For gold and
' stones, a flag cell in the selected DG_Product_Details row decides between two actions: put the
' item back into stock and write an audit row, or debit the supplier's account. The Other path
' always debits the supplier. Rows read from the database are bound to DG_Temp and then read by
' column position, so each rebinding changes what DG_Temp.Item(n, 0) refers to. All queries share
' the form-level con, cmd, adp and sql fields and open and close con around each call.
Imports System.ComponentModel
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Production_Order
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Needs a selected row in DG_Product_Details, because SelectedRows(0) throws
    ''' ArgumentOutOfRangeException when nothing is selected. If none of the three radio buttons is
    ''' checked, nothing happens. Results are left in form-level fields such as S_ID, Supplier_USD
    ''' and the supplier balances.
    ''' </summary>
    Sub Delete_Order()

        If RB_Gold.Checked = True Then

            ' The order of this select list is what the positional DG_Temp reads below depend on.
            ' Index 0 is Ref_Number, 1 is Weight, 2 is Item_Type, 3 is S_ID, 4 is Stock_Type, 5 is
            ' Weight_After18K, 6 is Weight_After_Silver, 7 and 8 are the labor costs and 10 is
            ' Weight_After_Platinum. Reordering the list silently shifts every read.
            sql = "Select Ref_Number,Weight,Item_Type,S_ID,Stock_Type,Weight_After18K,
                    Weight_After_Silver,Labor_Cost_Gram,Labor_Cost_Fixed,
                    Weight_After,Weight_After_Platinum 
                    from production_details where id =@ID "
            cmd = New SqlCommand(sql, con)
            ' The production_details key comes from column 1 of the selected grid row.
            cmd.Parameters.AddWithValue("@ID", DG_Product_Details.Item(1, DG_Product_Details.SelectedRows(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt

            ' These copies must happen before DG_Temp is rebound to the supplier row further down,
            ' or the cells would point at supplier columns. Silver and platinum use their own
            ' after-weights, while gold uses the plain Weight column.
            Stock_Type = DG_Temp.Item(4, 0).Value.ToString
            S_ID = DG_Temp.Item(3, 0).Value.ToString
            Silver_Weight = DG_Temp.Item(6, 0).Value.ToString
            Gold_Weight = DG_Temp.Item(1, 0).Value.ToString
            Labor_Cost_Gram = DG_Temp.Item(7, 0).Value.ToString
            Labor_Cost_Fixed = DG_Temp.Item(8, 0).Value.ToString
            Weight_After18K = DG_Temp.Item(5, 0).Value.ToString
            Platinum_Weight = DG_Temp.Item(10, 0).Value.ToString

            Dim q = DG_Product_Details.Item(18, DG_Product_Details.SelectedRows(0).Index).Value.ToString.Trim

            ' A value of "1" in column 18 (after trimming) restores stock. Any other value,
            ' including blank, takes the supplier-debit branch instead.
            If DG_Product_Details.Item(18, DG_Product_Details.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                If DG_Temp.Item(2, 0).Value.ToString = "Bulk" Then
                    ' A Bulk item gets back one unit and its weight. For example, qty 4 and
                    ' G_Weight_Gold 30 with a detail weight of 5.5 become 5 and 35.5. The weight
                    ' is spliced into the SQL text, so it must read as a numeric literal to the
                    ' server. Only rows with delete_Flag '0' change.
                    sql = "Update Inventory set qty=qty +1, " &
                            " G_Weight_Gold = G_Weight_Gold + " & DG_Temp.Item(1, 0).Value.ToString & " " &
                            "where Barcode = @Barcode  and delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", DG_Temp.Item(0, 0).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                Else
                    sql = "Update Inventory set qty=qty +1 where Barcode = @Barcode and delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", DG_Temp.Item(0, 0).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If

                ' Reading the row after the update means the audit entry records the stock level
                ' that includes this restore.
                sql = "select G_Weight_Gold,QTY  from Inventory  where Barcode=@Barcode  and delete_flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", DG_Temp.Item(0, 0).Value.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt3 = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt3)
                con.Close()

                ' The audit row records a movement of quantity '1' with the detail weight, plus
                ' the resulting stock weight and quantity. The Source text is the same fixed
                ' string whether or not the item was Bulk.
                sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description, Qty,
                        G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,@Remarks,
            @Barcode,'','1',@G_Weight_Gold,@Entry_Date,
            'Production Gold Bulk Delete',@Weight_Gold,@Stock_Qty )"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Remarks", "Production Import EDIT- PO:" & PO_ID)
                cmd.Parameters.AddWithValue("@Barcode", DG_Temp.Item(0, 0).Value.ToString)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", DG_Temp.Item(1, 0).Value.ToString)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                ' dt3.Rows(0) throws IndexOutOfRangeException if no row with this barcode and
                ' delete_flag '0' exists.
                cmd.Parameters.AddWithValue("@Weight_Gold", CStr(dt3.Rows(0).Item("G_Weight_Gold")))
                cmd.Parameters.AddWithValue("@Stock_Qty", CStr(dt3.Rows(0).Item("QTY")))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else


                sql = "Select Account_Balance,Account_Balance_Gold,Production_Loss_Benefit from suppliers where ID=@S_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@S_ID", S_ID)
                adp = New SqlDataAdapter(cmd)
                Dim Dt2 = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Dt2)
                con.Close()
                ' From here on DG_Temp holds the supplier row, so columns 0 to 2 mean
                ' Account_Balance, Account_Balance_Gold and Production_Loss_Benefit.
                DG_Temp.DataSource = Dt2
                Supplier_Balance_Before = DG_Temp.Item(0, 0).Value.ToString
                Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString
                Prod_Loss_Benefit = DG_Temp.Item(2, 0).Value.ToString.Trim

                If Stock_Type = "Silver" Then
                    ' Silver example: 10 g at 2 per gram plus 5 fixed gives Supplier_USD 25. At a
                    ' Silver_925_Buying of 1.5, the metal value is 15, so a balance of 100 becomes
                    ' 60. Debit_Dollar later records only the 25, while the balance drops by 40.
                    ' Temp002 holds the product as text, and the subtraction converts it back to a
                    ' number.
                    Supplier_USD = Silver_Weight * Labor_Cost_Gram + Labor_Cost_Fixed
                    Dim Temp002 As String = (Silver_Weight * Frm_Main.Silver_925_Buying)
                    Supplier_Balance_After = Supplier_Balance_Before - Supplier_USD - Temp002
                ElseIf Stock_Type = "Platinum" Then
                    ' Works the same way as silver, but uses the platinum weight and
                    ' Frm_Main.Platinum_Buying for the metal value.
                    Supplier_USD = Platinum_Weight * Labor_Cost_Gram + Labor_Cost_Fixed
                    Dim Temp002 As String = (Platinum_Weight * Frm_Main.Platinum_Buying)
                    Supplier_Balance_After = Supplier_Balance_Before - Supplier_USD - Temp002
                Else
                    ' For gold stock this is weight times the per-gram labor, plus the fixed
                    ' labor. For example, 20 g * 3 + 10 = 70. The metal itself is settled in grams
                    ' further down, not in dollars.
                    Supplier_USD = (Gold_Weight * Labor_Cost_Gram) + Labor_Cost_Fixed
                    Supplier_Balance_After = Supplier_Balance_Before - Supplier_USD
                End If

                ' DG_Temp is still bound to the supplier row here, so this re-reads the same gold
                ' balance taken above.
                Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString

                ' Grams are debited only for stock that is not silver or platinum. For silver and
                ' platinum the gold balance is carried over unchanged and 0 grams are recorded.
                If Stock_Type <> "Silver" And Stock_Type <> "Platinum" Then
                    ' When the supplier's Production_Loss_Benefit is "1", the grams are based on
                    ' Weight_After18K. Otherwise they are based on the raw Weight.
                    If Prod_Loss_Benefit.Trim = "1" Then

                        ' The weight is scaled by 750 divided by the fund-type figure. For 20 g,
                        ' fund "750" gives 20, fund "999" gives about 15.015, and any other fund
                        ' value falls to the 995 divisor and gives about 15.075.
                        If Frm_Main.Main_Gold_Fund_Type = "750" Then
                            Supplier_Gold = (Weight_After18K * 750) / 750
                        ElseIf Frm_Main.Main_Gold_Fund_Type = "999" Then
                            Supplier_Gold = (Weight_After18K * 750) / 999
                        Else
                            Supplier_Gold = (Weight_After18K * 750) / 995
                        End If
                    Else
                        If Frm_Main.Main_Gold_Fund_Type = "750" Then
                            Supplier_Gold = (Gold_Weight * 750) / 750
                        ElseIf Frm_Main.Main_Gold_Fund_Type = "999" Then
                            Supplier_Gold = (Gold_Weight * 750) / 999
                        Else
                            Supplier_Gold = (Gold_Weight * 750) / 995
                        End If

                    End If
                    ' Continuing the example: a gold balance of 100 minus 15.015 leaves 84.985.
                    Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold - Supplier_Gold
                Else
                    Supplier_Gold = "0"
                    Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold
                End If

                ' If the computed after-balances come out blank or as the text "Nothing", the
                ' before-balances are written back instead, so the Suppliers row keeps its values.
                If Supplier_Balance_After_Gold = "" Or Supplier_Balance_After_Gold = "Nothing" Then
                    Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold
                End If
                If Supplier_Balance_After = "" Or Supplier_Balance_After = "Nothing" Then
                    Supplier_Balance_After = Supplier_Balance_Before
                End If
                ' The balance update and the statement insert run as separate commands with no
                ' shared transaction. If the insert throws, the balance change has already been
                ' applied.
                sql = " Update Suppliers set Account_Balance = @Account_Balance,Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_After)
                cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_After_Gold)
                cmd.Parameters.AddWithValue("@S_ID", S_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Each delete is recorded as a debit in both dollars and grams, with both credits
                ' set to '0'. The reference is 'Delete PO' and the priority is '2'. R_ID comes
                ' from T_PO_Number.Text, while the inventory audit remarks use PO_ID.
                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) " &
                    "values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'Delete PO',@S_ID,@R_ID,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Debit_Dollar", Supplier_USD)
                cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Supplier_Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_After)
                ' If Supplier_Gold is Nothing, an empty string is sent in its place.
                cmd.Parameters.AddWithValue("@Debit_Grams", If(Supplier_Gold, ""))
                cmd.Parameters.AddWithValue("@Balance_Before_Grams", Supplier_Balance_Before_Gold)
                cmd.Parameters.AddWithValue("@Balance_After_Grams", Supplier_Balance_After_Gold)
                cmd.Parameters.AddWithValue("@S_ID", S_ID)
                cmd.Parameters.AddWithValue("@R_ID", T_PO_Number.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If

        ElseIf RB_Stones.Checked = True Then

            ' The stones supplier ID comes from column 29 of the grid row, not from
            ' production_details.
            S_ID = DG_Product_Details.Item(29, DG_Product_Details.SelectedRows(0).Index).Value.ToString

            ' Positions used below: 0 is Ref_Number, 1 is Cachette_Number, 2 is Carat, 3 is
            ' Stones_Qty and 4 is Total_Cost_Price.
            sql = "Select Ref_Number,Cachette_Number,Carat,Stones_Qty,Total_Cost_Price from production_details where id =@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", DG_Product_Details.Item(1, DG_Product_Details.SelectedRows(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt2 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            DG_Temp.DataSource = dt2

            Total_Cost_Price = DG_Temp.Item(4, 0).Value.ToString

            ' Column 27 plays the same role here that column 18 plays for gold. "1" restores
            ' stock, and anything else debits the supplier.
            If DG_Product_Details.Item(27, DG_Product_Details.SelectedRows(0).Index).Value.ToString.Trim = "1" Then


                Dim Stone_Barcode As String

                ' The stock barcode is Ref_Number when it is non-blank, and Cachette_Number
                ' otherwise. The two update blocks differ only in which cell supplies the barcode.
                If DG_Temp.Item(0, 0).Value.ToString <> "" Then

                    ' Both the stone count and the carat are added back. For example, 12 stones
                    ' and 3.2 ct in stock with a detail of 4 stones and 1.1 ct become 16 and 4.3.
                    ' Both amounts are spliced into the SQL text as numbers. This update has no
                    ' delete-flag condition.
                    sql = "Update Stones_Inventory set Stones_qty=Stones_qty + " & DG_Temp.Item(3, 0).Value.ToString & ",  Carat = Carat + " & DG_Temp.Item(2, 0).Value.ToString & " where Barcode = @Barcode "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", DG_Temp.Item(0, 0).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    Stone_Barcode = DG_Temp.Item(0, 0).Value.ToString
                Else
                    sql = "Update Stones_Inventory set Stones_qty=Stones_qty + " & DG_Temp.Item(3, 0).Value.ToString & ",  Carat = Carat + " & DG_Temp.Item(2, 0).Value.ToString & " where Barcode = @Barcode "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", DG_Temp.Item(1, 0).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    Stone_Barcode = DG_Temp.Item(1, 0).Value.ToString
                End If


                ' The read-back gives the new balances and the warehouse of the stock row for the
                ' audit entry.
                sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where Barcode =@Barcode "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", Stone_Barcode)
                adp = New SqlDataAdapter(cmd)
                Dim dt4 = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt4)
                con.Close()

                ' Assigning the object cell to a String converts it implicitly. A DBNull value
                ' would throw InvalidCastException. dt4.Rows(0) throws if the barcode matched no
                ' row.
                Dim CT As String = dt4.Rows(0).Item("Carat")
                Dim Stones As String = dt4.Rows(0).Item("Stones_Qty")

                sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "

                ' The connection is opened before the command is built. Building a SqlCommand does
                ' not need an open connection, so the order is harmless.
                con.Open()
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Stone_Barcode
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = "N/A"
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Production Import Delete - PO:" & PO_ID
                ' DG_Temp has not been rebound since the production_details read, so CT and Stones
                ' are the amounts returned to stock, while CT_Balance and Stones_Balance are the
                ' new stock totals.
                cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = DG_Temp.Item(2, 0).Value.ToString
                cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = DG_Temp.Item(3, 0).Value.ToString
                cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = CT
                cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones
                ' The warehouse comes from the stock row itself, whereas the gold audit uses
                ' CB_Warehouse.Text.
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = dt4.Rows(0).Item("Warehouse")
                cmd.ExecuteNonQuery()
                con.Close()

            Else


                sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@S_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@S_ID", S_ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt3 = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt3)
                con.Close()
                DG_Temp.DataSource = dt3
                Supplier_Balance_Before = DG_Temp.Item(0, 0).Value.ToString
                Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString

                ' Stones move no grams, so the gold balance carries over unchanged. With a dollar
                ' balance of 500 and a Total_Cost_Price of 120, the new balance is 380.
                Supplier_Gold = 0
                Supplier_USD = Total_Cost_Price
                Supplier_Balance_After = Supplier_Balance_Before - Supplier_USD
                Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold

                sql = " Update Suppliers set Account_Balance = @Account_Balance,Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_After)
                cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_After_Gold)
                cmd.Parameters.AddWithValue("@S_ID", S_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) " &
                    "values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'Delete PO',@S_ID,@R_ID,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Debit_Dollar", Supplier_USD)
                cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Supplier_Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_After)
                cmd.Parameters.AddWithValue("@Debit_Grams", Supplier_Gold)
                cmd.Parameters.AddWithValue("@Balance_Before_Grams", Supplier_Balance_Before_Gold)
                cmd.Parameters.AddWithValue("@Balance_After_Grams", Supplier_Balance_After_Gold)
                cmd.Parameters.AddWithValue("@S_ID", S_ID)
                cmd.Parameters.AddWithValue("@R_ID", T_PO_Number.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If


        ElseIf RB_Other.Checked = True Then


            ' The Other path always debits the supplier and never touches inventory. The supplier
            ' ID comes from column 10 and the amount from column 4 of the grid row, without
            ' reading production_details.
            S_ID = DG_Product_Details.Item(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString

            sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            adp = New SqlDataAdapter(cmd)
            Dim dt2 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            DG_Temp.DataSource = dt2

            Supplier_Balance_Before = DG_Temp.Item(0, 0).Value.ToString
            Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString

            Supplier_Gold = 0

            Supplier_USD = DG_Product_Details.Item(4, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            ' For example, a balance of 250 and a grid amount of 40 leave 210. The grams balance
            ' is unchanged, and 0 grams are recorded.
            Supplier_Balance_After = Supplier_Balance_Before - Supplier_USD
            Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold

            sql = " Update Suppliers set Account_Balance = @Account_Balance,Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_After)
            cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_After_Gold)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Same statement shape as the gold and stones debits: dollar debit only, credits '0',
            ' and reference 'Delete PO'.
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) " &
                    "values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'Delete PO',@S_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Debit_Dollar", Supplier_USD)
            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Supplier_Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_After)
            cmd.Parameters.AddWithValue("@Debit_Grams", Supplier_Gold)
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Supplier_Balance_Before_Gold)
            cmd.Parameters.AddWithValue("@Balance_After_Grams", Supplier_Balance_After_Gold)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            cmd.Parameters.AddWithValue("@R_ID", T_PO_Number.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


        End If


    End Sub


End Class
