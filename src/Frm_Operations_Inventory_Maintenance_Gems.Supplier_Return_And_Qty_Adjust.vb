' Handles the gem inventory maintenance form: it recalculates prices, shows the picture for the
' chosen cut, returns an item to its supplier, and adds or deducts carat and stone quantities.
' Prices and quantities are read from text boxes and converted to numbers implicitly, so an empty
' or non-numeric box makes the arithmetic throw. The database handlers share the form-level con,
' cmd, sql and transaction fields. Each one opens the connection, runs its statements, commits or
' rolls back, and closes the connection, then refreshes the form through B_Search_Click and
' Clear_Fields. Inventory_ID, S_ID, Supplier_USD and Supplier_Gold must already be loaded before a
' return or adjustment is made.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Inventory_Maintenance_Gems
    Inherits System.Windows.Forms.Form

    Private Sub B_Selling_Discount_Click(sender As Object, e As EventArgs) Handles B_Selling_Discount.Click
        ' Only the total selling price is checked for emptiness; an empty per-carat price or carat
        ' weight makes the implicit string-to-number conversion below throw.
        If T_Total_Selling_Price_CT.Text <> "" Then
            ' The discount is the percentage gap between the list total (price per carat times
            ' carat) and the entered total. Example: 1000/ct at 2 ct gives a list total of 2000;
            ' with a total of 1800, (2000-1800)/(0.01*2000) = 10, so the discount is 10%.
            T_Selling_Discount.Text = Math.Round((((T_Selling_Price_Carat.Text * T_Carat.Text) - T_Total_Selling_Price_CT.Text) / (0.01 * T_Selling_Price_Carat.Text * T_Carat.Text)), 2)
            ' The discounted per-carat price is applied back to the list price: 1000 -
            ' 1000*0.01*10 = 900.
            Selling_Price_Carat_After_Discount = T_Selling_Price_Carat.Text - (T_Selling_Price_Carat.Text * 0.01 * T_Selling_Discount.Text)
        End If
    End Sub

    Private Sub CB_Certificate_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Certificate.CheckedChanged
        If CB_Certificate.Checked = True Then
            P_Diamond_Main_Certificate.Visible = True
            ' The flag is stored as the text "1" or "0", not as a Boolean.
            Certificate_Flag = "1"
        Else
            P_Diamond_Main_Certificate.Visible = False
            Certificate_Flag = "0"
        End If
    End Sub

    Private Sub T_Stone_Size_TextChanged(sender As Object, e As EventArgs) Handles T_Stone_Size.TextChanged
        ' A size change re-runs both the purchase and the selling after-discount calculations,
        ' purchase first.
        Cal_Purchase_Price_After_Discount()
        Cal_Selling_Price_After_Discount()
    End Sub

    Private Sub CB_Cut_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Cut.SelectedIndexChanged
        ' The path is reset to the base shapes folder on every change, so each file name is
        ' appended to the folder and not to the previous selection.
        Shape_Directory = Frm_Main.Gem_Shapes
        If CB_Cut.Text = "Round" Then
            Shape_Directory += "Round.png"
        ElseIf CB_Cut.Text = "Princess" Then
            Shape_Directory += "Princess.png"
        ElseIf CB_Cut.Text = "Emerald" Then
            Shape_Directory += "Emerald.png"
        ElseIf CB_Cut.Text = "Asshcer Sq.Emerald" Then
            Shape_Directory += "Asscher_Sq_Emerald.png"
        ElseIf CB_Cut.Text = "Asscher" Then
            Shape_Directory += "Asscher.png"
        ElseIf CB_Cut.Text = "Radiant" Then
            Shape_Directory += "Radiant.png"
        ElseIf CB_Cut.Text = "Square Radiant" Then
            Shape_Directory += "Square_Radiant.png"
        ElseIf CB_Cut.Text = "Cushion(All)" Then
            Shape_Directory += "Cushion_ALL.png"
        ElseIf CB_Cut.Text = "Cushion Brilliant" Then
            Shape_Directory += "Cushion_Brilliant.png"
        ElseIf CB_Cut.Text = "Cushion Modified" Then
            Shape_Directory += "Cushion_Modified.png"
        ElseIf CB_Cut.Text = "Pear" Then
            Shape_Directory += "Pear.png"
        ElseIf CB_Cut.Text = "Oval" Then
            Shape_Directory += "Oval.png"
        ElseIf CB_Cut.Text = "Marquise" Then
            Shape_Directory += "Marquise.png"
        ElseIf CB_Cut.Text = "Heart" Then
            Shape_Directory += "Heart.png"
        ElseIf CB_Cut.Text = "Tapered Baguette" Then
            Shape_Directory += "Tapered_Baguette.png"
        ElseIf CB_Cut.Text = "Baguette" Then
            Shape_Directory += "Baguette.png"
        ElseIf CB_Cut.Text = "European Cut" Then
            Shape_Directory += "European_Cut.png"
        ElseIf CB_Cut.Text = "Old Miner" Then
            Shape_Directory += "Old_Miner.png"
        ElseIf CB_Cut.Text = "Star" Then
            Shape_Directory += "Star.png"
        ElseIf CB_Cut.Text = "Rose" Then
            Shape_Directory += "Rose.png"
        ElseIf CB_Cut.Text = "Half Moon" Then
            Shape_Directory += "Half_Moon.png"
        ElseIf CB_Cut.Text = "Square" Then
            Shape_Directory += "Square.png"
        ElseIf CB_Cut.Text = "Bullets" Then
            Shape_Directory += "Bullets.png"
        ElseIf CB_Cut.Text = "Tapered Bullet" Then
            Shape_Directory += "Tapered_Bullet.png"
        ElseIf CB_Cut.Text = "Trapezoid" Then
            Shape_Directory += "Trapezoid.png"
        ElseIf CB_Cut.Text = "Flanders" Then
            Shape_Directory += "Flanders.png"
        ElseIf CB_Cut.Text = "Briolette" Then
            Shape_Directory += "Briolette.png"
        ElseIf CB_Cut.Text = "Pentagonal" Then
            Shape_Directory += "Pentagonal.png"
        ElseIf CB_Cut.Text = "Hexagonal" Then
            Shape_Directory += "Hexagonal.png"
        ElseIf CB_Cut.Text = "Octagonal" Then
            Shape_Directory += "Octagonal.png"
        ElseIf CB_Cut.Text = "Triangular" Then
            Shape_Directory += "Triangular.png"
        ElseIf CB_Cut.Text = "Trilliant" Then
            Shape_Directory += "Trilliant.png"
        ElseIf CB_Cut.Text = "Calf" Then
            Shape_Directory += "Calf.png"
        ElseIf CB_Cut.Text = "Sheild" Then
            Shape_Directory += "Sheild.png"
        ElseIf CB_Cut.Text = "Lozenge" Then
            Shape_Directory += "Lozenge.png"
        ElseIf CB_Cut.Text = "Kite" Then
            Shape_Directory += "Kite.png"
        Else
            Shape_Directory += "Other.png"
        End If
        ' The old image is kept so that it can be disposed only after the new one replaces it; the
        ' picture box never points at a disposed image.
        Dim Old_Shape_Image As Image = PB_Shape.BackgroundImage
        ' Image.FromFile keeps the file locked until the image is disposed, and a missing file
        ' throws out of this handler.
        PB_Shape.BackgroundImage = Image.FromFile(Shape_Directory)
        If Old_Shape_Image IsNot Nothing Then Old_Shape_Image.Dispose()
        PB_Shape.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
    End Sub

    ''' <summary>
    ''' Returns the item to its supplier. The four statements below run on one connection in one
    ''' transaction, so they commit together or not at all.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_Return_Supplier.Click
        Dim Answer = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to return the item to the supplier:" & T_Supplier_Name.Text & "?",
                         MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2,
                         "Confirm Delete !")

        If Answer = MsgBoxResult.Yes Then
            ' The transaction is cleared first so that the Catch only rolls back a transaction
            ' begun in this call; if con.Open fails, it is still Nothing and no rollback is tried.
            transaction = Nothing
            Try
            sql = "update Stones_Inventory set Return_Flag='1',Delete_Flag='1',Delete_Date=@Delete_Date,Delete_By=@Delete_By   where ID =@ID "
            cmd = New SqlCommand(sql, con)
            ' Delete_Date takes the form's Entry_Date value, with Nothing sent as an empty string.
            cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = If(Entry_Date, "")
            cmd.Parameters.Add("@Delete_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = If(Inventory_ID, "")
            con.Open()
            ' The transaction is begun after the first command is built but before it runs, and
            ' every later command is attached to the same transaction.
            transaction = con.BeginTransaction
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()


            ' The new supplier balance is the current balance minus this item's total cost.
            ' Example: a balance of 5000 and a cost of 1200 give 3800, which is written back as
            ' text.
            Dim Supplier_Balance_Final As String = Supplier_USD - T_Total_Cost_Price_CT.Text
            '''''   update Supplier USD
            sql = "update Suppliers set Account_Balance=@Account_Balance where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Supplier_Balance_Final
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = If(S_ID, "")
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' The statement row debits the item's cost in dollars. It writes Supplier_Gold as both
            ' the gold balance before and after, because a stone return leaves the gold account
            ' unchanged.
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,N'0','0',@Supplier_Gold,@Supplier_Gold,'Stones Inv Ret',@S_ID,@R_ID,'3')"
            cmd = New SqlClient.SqlCommand(sql, con)
            ' The entry date is the current time turned to text in the machine's culture format.
            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Debit_Dollar", SqlDbType.NVarChar).Value = T_Total_Cost_Price_CT.Text
            cmd.Parameters.Add("@Balance_Before_Dollar", SqlDbType.NVarChar).Value = If(Supplier_USD, "")
            cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = Supplier_Balance_Final
            cmd.Parameters.Add("@Supplier_Gold", SqlDbType.NVarChar).Value = If(Supplier_Gold, "")
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = If(S_ID, "")
            ' The form's reference number links the statement row to the returned item.
            cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Ref_Number.Text
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' The audit row records the returned carat and stone counts, with both balances set to
            ' "0" because the whole item leaves stock.
            sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Ref_Number.Text
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Supplier_Name.Text
            cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Return To Supplier"
            cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Carat.Text
            cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Stones_Count.Text
            cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = "0"
            cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = "0"
            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            ' Commit is reached only if all four ExecuteNonQuery calls succeed; any exception
            ' skips it and goes to the rollback.
            transaction.Commit()
            Catch ex As Exception
                If Not transaction Is Nothing Then transaction.Rollback()
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
                ' The Finally block still closes the connection before Exit Sub leaves, and the
                ' refresh below is skipped on failure.
                Exit Sub
            Finally
                If con.State = ConnectionState.Open Then con.Close()
            End Try


            ' The search is re-run and the fields cleared only after a successful commit, so the
            ' grid no longer shows the returned item.
            B_Search_Click(Nothing, Nothing)
            Clear_Fields()
        End If
    End Sub

    Private Sub T_Total_Cost_Price_CT_TextChanged(sender As Object, e As EventArgs) Handles T_Total_Cost_Price_CT.TextChanged
        ' The per-carat cost is derived from the total only when the company setting is "1"; Trim
        ' allows for padded setting values.
        If Frm_Main.Gems_PO_Disable_Discount.Trim = "1" Then
            ' A non-zero Check_Stop_Price_Carat_Cost skips this step, so other code can change the
            ' total without the per-carat box being overwritten.
            If T_Carat.Text <> "" And T_Total_Cost_Price_CT.Text <> "" And Check_Stop_Price_Carat_Cost = 0 Then
                ' Example: a total cost of 1500 on 1.2 ct gives 1250 per carat. The full-precision
                ' quotient is written first and rounded to 2 places on the next line.
                T_Purchase_Price_Carat.Text = T_Total_Cost_Price_CT.Text / T_Carat.Text
                T_Purchase_Price_Carat.Text = Math.Round(CDbl(T_Purchase_Price_Carat.Text), 2)
                ' With discounts disabled, the after-discount purchase price is simply the
                ' per-carat price.
                Pruchase_Price_Carat_After_Discount = T_Purchase_Price_Carat.Text
            End If
        End If

    End Sub

    Private Sub T_Total_Selling_Price_CT_TextChanged(sender As Object, e As EventArgs) Handles T_Total_Selling_Price_CT.TextChanged
        If Frm_Main.Gems_PO_Disable_Discount.Trim = "1" Then
            ' Same rule as the cost handler: it needs a non-empty carat and total, and
            ' Check_Stop_Price_Carat_Selling must be 0.
            If T_Carat.Text <> "" And T_Total_Selling_Price_CT.Text <> "" And Check_Stop_Price_Carat_Selling = 0 Then
                ' Example: a total of 2000 on 1.6 ct gives 1250 per carat, then it is rounded to 2
                ' places.
                T_Selling_Price_Carat.Text = T_Total_Selling_Price_CT.Text / T_Carat.Text
                T_Selling_Price_Carat.Text = Math.Round(CDbl(T_Selling_Price_Carat.Text), 2)
                Selling_Price_Carat_After_Discount = T_Selling_Price_Carat.Text
            End If
        End If


    End Sub

    ''' <summary>
    ''' Writes the form's S_ID onto the inventory row given by Inventory_ID. It uses a plain open,
    ''' execute and close with no transaction, so an exception leaves the connection open.
    ''' </summary>
    Sub Update_Supplier()
        sql = " Update Stones_Inventory set S_ID=@S_ID
                            Where ID=@ID  "

        con.Open()
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inventory_ID
        cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID

        cmd.ExecuteNonQuery()
        con.Close()

    End Sub
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        ' Receiver is set to "Gems Update" before Show, so the value is already in place when the
        ' lookup form opens.
        Frm_LookUp.Receiver = "Gems Update"
        Frm_LookUp.Show()

    End Sub

    Private Sub CB_Sell_By_Piece_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Sell_By_Piece.CheckedChanged
        If CB_Sell_By_Piece.Checked = True Then
            ' If the company buys per carat only, the purchase label stays per carat even when
            ' selling by piece; only the selling label switches to per piece.
            If Frm_Main.Gems_Purchase_Price_Per_Carat_Only.Trim = "1" Then 'check if the company choose purchase per carat only.
                L_Purchase_Amount_Per_Carat.Text = "PURCHASE AMT/CT" 'only per carat
            Else
                L_Purchase_Amount_Per_Carat.Text = "PURCHASE AMT/PC"
            End If
            CB_Parcel.Visible = True
            L_Selling_Amount_Per_Carat.Text = "SELLING AMT/PC"
        Else
            L_Purchase_Amount_Per_Carat.Text = "PURCHASE AMT/CT"
            L_Selling_Amount_Per_Carat.Text = "SELLING AMT/CT"
            CB_Parcel.Visible = False
            ' Unchecking sell-by-piece also hides the parcel option and unchecks it, so a parcel
            ' setting cannot stay on for per-carat items.
            CB_Parcel.Checked = False
        End If

        ' Prices are recalculated only when switching to per piece; switching back to per carat
        ' leaves the current values as they are.
        If CB_Sell_By_Piece.Checked = True Then
            Cal_Purchase_Price_After_Discount()
            Cal_Selling_Price_After_Discount()
        End If
    End Sub

    Private Sub B_Add_QTY_Click(sender As Object, e As EventArgs) Handles B_Add_QTY.Click
        ' A carat or gram change is required, but a stone count is not: an empty count becomes
        ' "0", so only the weight changes.
        If T_Modified_Carat_Weight.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Modified Weight in Carats or Grams is Mandatory")
            Exit Sub
        End If

        If T_Modified_Stones_Qty.Text = "" Then
            T_Modified_Stones_Qty.Text = "0"
        End If

        Dim Answer = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Add the Modified Data ?",
                     MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2,
                     "Confirm Update !")

        If Answer = MsgBoxResult.Yes Then
            Try
                transaction = Nothing
                ' New totals are the current stock plus the entered change. Example: 2.5 ct + 0.75
                ' ct = 3.25 ct, and 10 + 2 stones = 12. Both are kept as text for the parameters.
                Dim New_Balance_CT As String = CDbl(T_Carat.Text) + CDbl(T_Modified_Carat_Weight.Text)
                Dim New_Balance_Stones As String = CDbl(T_Stones_Count.Text) + CDbl(T_Modified_Stones_Qty.Text)

                ' A transaction is begun only when this method opens the connection; if con is
                ' already open, transaction stays Nothing, and the commands run and persist
                ' without a transaction or commit.
                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction
                End If
                ' The flag is reset after the connection opens; the Catch sets it to "1", and only
                ' "0" lets the success path below run.
                Transaction_Failed = "0"

                sql = "Update Stones_Inventory set Carat=@Carat,
            Stones_Qty=@Stones_Qty  where id =@ID "

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = New_Balance_CT
                cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = New_Balance_Stones
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = If(Inventory_ID, "")
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                ' The audit row stores the entered change in CT and Stones and the resulting
                ' totals in the balance columns, plus the free-text remarks.
                sql = " Insert into Gems_Audit_Log (Remarks,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Remarks,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Ref_Number.Text
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Supplier_Name.Text
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Inventory Maintenance Add"
                cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Modified_Carat_Weight.Text
                cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Modified_Stones_Qty.Text
                cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = New_Balance_CT
                cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = New_Balance_Stones
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = T_REMARKS.Text

                cmd.Transaction = transaction

                cmd.ExecuteNonQuery()

                ' Commit is guarded because the transaction is Nothing when the connection was
                ' already open.
                If Not transaction Is Nothing Then transaction.Commit()
            Catch ex As Exception
                If Not transaction Is Nothing Then transaction.Rollback()
                ' The connection is closed here and again checked in Finally; the state test there
                ' stops a second Close.
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then con.Close()
            End Try
            ' The success message, search refresh and field clearing run only when no exception
            ' was caught.
            If Transaction_Failed = "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Inventory Item updated Successfully", MsgBoxStyle.Information, "")
                B_Search_Click(Nothing, Nothing)
                Clear_Fields()
            End If
        End If

    End Sub

    Private Sub B_Deduct_Qty_Click(sender As Object, e As EventArgs) Handles B_Deduct_Qty.Click
        If T_Modified_Carat_Weight.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Modified Weight in Carats or Grams is Mandatory")
            Exit Sub
        End If

        If T_Modified_Stones_Qty.Text = "" Then
            T_Modified_Stones_Qty.Text = "0"
        End If

        Dim Answer = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Deduct the Modified Data ?",
                     MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2,
                     "Confirm Update !")

        If Answer = MsgBoxResult.Yes Then
            Try
                transaction = Nothing
                ' Unlike the add handler, the connection is opened before the new balances are
                ' computed, so a conversion error here is caught after the connection is already
                ' open.
                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction
                End If
                Transaction_Failed = "0"

                ' The entered change is subtracted from current stock. Example: 3.25 ct - 0.75 ct
                ' = 2.5 ct. The result is not compared with zero, so a change larger than the
                ' stock is written as a negative balance.
                Dim New_Balance_CT As String = T_Carat.Text - T_Modified_Carat_Weight.Text
                Dim New_Balance_Stones As String = T_Stones_Count.Text - T_Modified_Stones_Qty.Text

                sql = "Update Stones_Inventory set Carat=@Carat,
            Stones_Qty=@Stones_Qty  where id =@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = New_Balance_CT
                cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = New_Balance_Stones
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = If(Inventory_ID, "")
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                ' The audit row has the same layout as the add case; only the Action text differs,
                ' which is how a deduction is told apart from an addition.
                sql = " Insert into Gems_Audit_Log (Remarks,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Remarks,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Ref_Number.Text
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Supplier_Name.Text
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Inventory Maintenance Deduct"
                cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Modified_Carat_Weight.Text
                cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Modified_Stones_Qty.Text
                cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = New_Balance_CT
                cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = New_Balance_Stones
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = T_REMARKS.Text

                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                ' Commit is guarded for the same reason as in the add handler.
                If Not transaction Is Nothing Then transaction.Commit()
            Catch ex As Exception
                If Not transaction Is Nothing Then transaction.Rollback()
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then con.Close()
            End Try
            If Transaction_Failed = "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Inventory Item updated Successfully", MsgBoxStyle.Information, "")
                B_Search_Click(Nothing, Nothing)
                Clear_Fields()
            End If
        End If

    End Sub

    Private Sub PB_Gallery1_Click(sender As Object, e As EventArgs) Handles PB_Gallery1.Click
        ' Any image location other than "DB" is treated as a file-system path: Directory is opened
        ' through the shell, and any failure is silently ignored.
        If Frm_Main.Images_Location <> "DB" Then
            Try
                Process.Start(Directory)
            Catch
            End Try
        Else
            ' For database-stored images, the popup is told its caller through receiver before it
            ' is shown.
            Frm_Popup_Enlarge_Image.receiver = "Gems Maintenance"
            Frm_Popup_Enlarge_Image.Show()
        End If

    End Sub

    Private Sub T_S_Ref_Number_TextChanged(sender As Object, e As EventArgs) Handles T_S_Ref_Number.TextChanged

    End Sub

    Private Sub CB_Unit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Unit.SelectedIndexChanged

    End Sub

End Class
