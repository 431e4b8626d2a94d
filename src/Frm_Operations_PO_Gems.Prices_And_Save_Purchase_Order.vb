' Prices and saves a gems purchase order. Whenever a price, discount, stone size or count changes,
' the per-carat price after a percentage discount is recomputed, and from it a total by carat or
' by piece. Double-clicking the size or count field fills it from the other two values. On save,
' the order cost is posted to either a linked client account or the supplier account, a statement
' row with the balances before and after is written, the Purchase_Order row is updated and the
' form closes. The flags CalDiscount, SellingDiscount, Check_Stop_Price_Carat_Cost and
' Check_Stop_Price_Carat_Selling decide when a total may be overwritten and when a typed total may
' feed back into the per-carat price. The shared connection con is opened and closed around each
' command.
Imports System.Data.SqlClient
Imports System.IO
Imports SyriLix.Cls_Permissions
Imports SyriLix.Clss_Main_Functions
Imports SyriLix.Database
Imports SyriLix.Cls_Other_Functions
Partial Public Class Frm_Operations_PO_Gems
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the order's image folder and saves the picture there. PO_Directory must hold the base
    ''' folder on entry, because the order number is appended to it, so a second call without
    ''' resetting it nests the ID twice. System.IO.Directory is written out in full because
    ''' Directory here is the source image path.
    ''' </summary>
    Sub Create_Image_Purchase_Order()

        PO_Directory &= T_PO_ID.Text & "\"
        If Not System.IO.Directory.Exists(PO_Directory) Then
            ' Directory does not exist then create it
            System.IO.Directory.CreateDirectory(PO_Directory)
        End If
        ' Compress-and-save is skipped when the source path already equals the target, so
        ' re-saving a picture that already sits in the order folder does nothing.
        If Directory <> PO_Directory & File_Name Then Image_Compress_Save(Directory, PO_Directory, File_Name)
    End Sub
    ''' <summary>
    ''' Same steps as the purchase-order image, but the folder is keyed by Inventory_ID under
    ''' Stone_Directory, which must hold the base folder on entry.
    ''' </summary>
    Sub Create_Image_Stone_Inventory()

        Stone_Directory &= Inventory_ID & "\"
        If Not System.IO.Directory.Exists(Stone_Directory) Then
            ' Directory does not exist then create it
            System.IO.Directory.CreateDirectory(Stone_Directory)
        End If
        If Directory <> Stone_Directory & File_Name Then Image_Compress_Save(Directory, Stone_Directory, File_Name)
    End Sub
    ''' <summary>
    ''' Moves the picture into a Deleted subfolder of the order folder instead of deleting it.
    ''' PO_Directory is reset from Frm_Main first, so this does not depend on earlier calls; on
    ''' return it holds the full path of the moved file, not a folder.
    ''' </summary>
    Sub Delete_Image_Purchase_Order()
        PO_Directory = Frm_Main.PO_Directory
        Dim Dest As String
        Dest = PO_Directory & T_PO_ID.Text & "\Deleted\"
        PO_Directory = Frm_Main.PO_Directory & T_PO_ID.Text & "\" & File_Name
        If Not System.IO.Directory.Exists(Dest) Then
            ' Directory does not exist then create it
            System.IO.Directory.CreateDirectory(Dest)
        End If
        ' A failed move is ignored, for example when the file is absent or Deleted already holds a
        ' file of that name.
        Try
            System.IO.File.Move(PO_Directory, Dest & File_Name)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub T_Pruchase_Price_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Purchase_Price_Carat.TextChanged
        Cal_Purchase_Price_After_Discount()
    End Sub

    Private Sub T_Purchase_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Purchase_Discount.TextChanged
        Cal_Purchase_Price_After_Discount()
    End Sub
    ''' <summary>
    ''' Recomputes the purchase total from the per-carat price and the discount. It runs only while
    ''' the total is not being edited by hand (CalDiscount not 1) and Check_Stop_Price_Carat_Cost is
    ''' 1. Fields are converted implicitly, so text that does not parse throws, and the Catch leaves
    ''' the previous total in place.
    ''' </summary>
    Public Sub Cal_Purchase_Price_After_Discount()
        Try
            If CalDiscount <> 1 And Check_Stop_Price_Carat_Cost = 1 Then
                If T_Purchase_Discount.Text = "" Then
                    Pruchase_Price_Carat_After_Discount = T_Purchase_Price_Carat.Text
                Else
                    ' Discount is a percentage: 200 per carat at 10 gives 200 - (2 × 10) = 180.
                    Pruchase_Price_Carat_After_Discount = T_Purchase_Price_Carat.Text - ((T_Purchase_Price_Carat.Text * 0.01) * T_Purchase_Discount.Text)
                End If


                ' The total is per carat unless selling by piece, but the global setting "1"
                ' forces per-carat purchase totals even in piece mode.
                If Not CB_Sell_By_Piece.Checked Or Frm_Main.Gems_Purchase_Price_Per_Carat_Only.Trim = "1" Then
                    If T_Carat.Text <> "" And T_Purchase_Price_Carat.Text <> "" Then  'first time, records selected without value
                        ' For example, 180 × 1.5 carat = 270, rounded to 2 decimals.
                        T_Total_Cost_Price_CT.Text = Math.Round(Pruchase_Price_Carat_After_Discount * T_Carat.Text, 2)
                    End If
                Else

                    If T_Stones_Count.Text <> "" And T_Purchase_Price_Carat.Text <> "" Then  'first time, records selected without value
                        ' In piece mode the discounted price is per stone: 180 × 4 stones = 720.
                        T_Total_Cost_Price_CT.Text = Math.Round(Pruchase_Price_Carat_After_Discount * T_Stones_Count.Text, 2)
                    End If
                End If


            End If
        Catch
        End Try
    End Sub

    Private Sub T_Selling_Price_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Selling_Price_Carat.TextChanged
        Cal_Selling_Price_After_Discount()
    End Sub

    Private Sub T_Selling_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Selling_Discount.TextChanged
        Cal_Selling_Price_After_Discount()
    End Sub
    ''' <summary>
    ''' Selling counterpart of the purchase calculation, gated by SellingDiscount and the same stop
    ''' flag. Unlike the purchase side, it has no global per-carat override: the piece checkbox
    ''' alone decides carat or count.
    ''' </summary>
    Public Sub Cal_Selling_Price_After_Discount()
        Try
            If SellingDiscount <> 1 And Check_Stop_Price_Carat_Cost = 1 Then


                If T_Selling_Discount.Text = "" Then
                    Selling_Price_Carat_After_Discount = T_Selling_Price_Carat.Text
                Else
                    Selling_Price_Carat_After_Discount = T_Selling_Price_Carat.Text - ((T_Selling_Price_Carat.Text * 0.01) * T_Selling_Discount.Text)
                End If
                If Not CB_Sell_By_Piece.Checked Then

                    If T_Carat.Text <> "" And T_Selling_Price_Carat.Text <> "" Then  'first time, records selected without value
                        T_Total_Selling_Price_CT.Text = Math.Round(Selling_Price_Carat_After_Discount * T_Carat.Text, 2)
                    End If
                Else
                    If T_Stones_Count.Text <> "" And T_Selling_Price_Carat.Text <> "" Then
                        'first time, records selected without value
                        T_Total_Selling_Price_CT.Text = Math.Round(Selling_Price_Carat_After_Discount * T_Stones_Count.Text, 2)
                    End If
                End If
            End If


        Catch
        End Try
    End Sub
    Public Sub Cal_Stones_Count()

    End Sub

    Public Sub Cal_Stones_Size()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Derives the stone count as carat ÷ size. CInt rounds halves to even, so 2.5 / 0.3 = 8.33
    ''' gives 8 and 1.0 / 0.4 = 2.5 gives 2.
    ''' </summary>
    Private Sub T_Stone_Count_DoubleClick(sender As Object, e As EventArgs) Handles T_Stones_Count.DoubleClick
        Try
            ' And evaluates every operand, so an empty size still reaches the numeric comparison
            ' and throws; the Catch then leaves the count unchanged.
            If T_Carat.Text <> "" And T_Stone_Size.Text <> "" And T_Stone_Size.Text <> 0 Then
                T_Stones_Count.Text = CInt(CDbl(T_Carat.Text) / CDbl(T_Stone_Size.Text))
            End If
        Catch
        End Try
    End Sub

    Private Sub T_Stone_Size_DoubleClick(sender As Object, e As EventArgs) Handles T_Stone_Size.DoubleClick
        Try
            If T_Stones_Count.Text <> "" And T_Stones_Count.Text <> "" And T_Stones_Count.Text <> 0 Then
                ' Average stone size: 2.4 carat over 8 stones gives 0.3. An empty carat field
                ' makes CDbl throw, and nothing changes.
                T_Stone_Size.Text = CDbl(T_Carat.Text) / CDbl(T_Stones_Count.Text)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A size change can alter the Rappaport price, so that lookup runs before both totals are
    ''' recomputed.
    ''' </summary>
    Private Sub T_Stone_Size_TextChanged_1(sender As Object, e As EventArgs) Handles T_Stone_Size.TextChanged
        Retrieve_Rappaport_Price()
        Cal_Purchase_Price_After_Discount()
        Cal_Selling_Price_After_Discount()
    End Sub

    Private Sub CB_Color_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Color.SelectedIndexChanged
        Retrieve_Rappaport_Price()
    End Sub

    ''' <summary>
    ''' A row count of 1 is treated as no item added yet, and the save stops there.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        If DG.Rows.Count = 1 Then
            LocalizedMsgBox("Need to add your item before save")
            Return
        End If
        Try
            ' The connection is closed first so that the Open calls below do not fail on one left
            ' open; an error on closing is ignored.
            con.Close()
        Catch
        End Try
        ' The save button is hidden before any posting so that a second click cannot post the cost
        ' twice; the form closes at the end.
        B_Save.Visible = False
        If CB_Add_Cost_To_Supplier.Checked Then
            ' This is the client route, taken only when C_ID is set and nonzero and suppliers are
            ' linked to clients. Otherwise the supplier account is used.
            If C_ID <> "" And C_ID <> "0" And Frm_Main.Link_Supplier_Client = "1" Then
                sql = "Select Account_Balance,Account_Balance_Gold 
                    From Clients where ID=@C_ID"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@C_ID", C_ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_TEMP.DataSource = dt
                ' The balance is read through DG_TEMP, with column 0 for the money balance and
                ' column 1 for the gold balance, from the first returned row.
                Supplier_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString
                ' A client balance goes down by the cost, for example 1000 - 300 = 700. The
                ' statement records this as Credit with Debit 0.
                Supplier_Balance_After = Supplier_Balance_Before - T_Total_Cost_Price.Text
                Dim Supplier_Balance_After_Grams = DG_TEMP.Item(1, 0).Value.ToString

                sql = " Update Clients set Account_Balance = @Account_Balance 
                        where ID=@C_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_After)
                cmd.Parameters.AddWithValue("@C_ID", C_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' The gold balance is copied unchanged into both the before and after gram
                ' columns, because this posting moves money only.
                sql = " Insert Into Client_Statement ( Remarks,Entry_date,Debit,Credit,
            balance_before,Balance_After,Debit_Grams,Credit_Grams,balance_before_Grams,
            balance_after_Grams,Reference,C_ID,R_ID,Priority) values (@Remarks,@Entry_Date,'0',
                 @Credit,@Balance_Before,
                 @Balance_After,'0','0',@Balance_Grams,
                 @Balance_Grams,'Gems PO',@C_ID,@R_ID,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Remarks", T_Supplier_Invoice_Number.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
                cmd.Parameters.AddWithValue("@Credit", T_Total_Cost_Price.Text)
                cmd.Parameters.AddWithValue("@Balance_Before", Supplier_Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Supplier_Balance_After)
                cmd.Parameters.AddWithValue("@Balance_Grams", Supplier_Balance_After_Grams)
                cmd.Parameters.AddWithValue("@C_ID", C_ID)
                cmd.Parameters.AddWithValue("@R_ID", T_PO_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else
                ' This is the supplier route. Here the balance goes up by the cost, in the
                ' currency the balance is kept in.
                sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@S_ID"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_TEMP.DataSource = dt
                Supplier_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString
                ' When prices are entered in the currency that is not the default, the
                ' secondary-currency equivalent is added. For example, with Default_Currency
                ' "Primary", the box checked, a balance of 500 and an equivalent of 120, the
                ' result is 620.
                If (Default_Currency = "Secondary" And Not CB_Prices_Secondary_Currency.Checked) Or (Default_Currency = "Primary" And CB_Prices_Secondary_Currency.Checked) Then
                    Supplier_Balance_After = CDbl(Supplier_Balance_Before) + CDbl(T_Equivalent_Cost_Secondary_Currency.Text)
                Else
                    Supplier_Balance_After = CDbl(Supplier_Balance_Before) + CDbl(T_Total_Cost_Price.Text)
                End If
                Dim Supplier_Balance_After_Gold = DG_TEMP.Item(1, 0).Value.ToString



                sql = " Update Suppliers set Account_Balance = @Account_Balance where ID=@S_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_After)
                cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


                sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,
balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_Date,'0',
                 @Total_Cost_Price,@Balance_Before,
                 @Balance_After,'0','0',@Balance_Gold,
                 @Balance_Gold,'Gems PO',@S_ID,@R_ID,'2')"
                ' This uses the same test as the balance update, so the Credit_Dollar amount on
                ' the statement matches the amount added to the balance.
                If (Default_Currency = "Secondary" And Not CB_Prices_Secondary_Currency.Checked) Or (Default_Currency = "Primary" And CB_Prices_Secondary_Currency.Checked) Then
                    sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,
balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_Date,'0',
                 @Equivalent_Cost,@Balance_Before,
                 @Balance_After,'0','0',@Balance_Gold,
                 @Balance_Gold,'Gems PO',@S_ID,@R_ID,'2')"
                Else
                    sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,
balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_Date,'0',
                 @Total_Cost_Price,@Balance_Before,
                 @Balance_After,'0','0',@Balance_Gold,
                 @Balance_Gold,'Gems PO',@S_ID,@R_ID,'2')"
                End If


                ' Both cost parameters are always added; the chosen SQL text references only one
                ' of them.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Remarks", T_Supplier_Invoice_Number.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
                cmd.Parameters.AddWithValue("@Total_Cost_Price", T_Total_Cost_Price.Text)
                cmd.Parameters.AddWithValue("@Equivalent_Cost", T_Equivalent_Cost_Secondary_Currency.Text)
                cmd.Parameters.AddWithValue("@Balance_Before", Supplier_Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Supplier_Balance_After)
                cmd.Parameters.AddWithValue("@Balance_Gold", Supplier_Balance_After_Gold)
                cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                cmd.Parameters.AddWithValue("@R_ID", T_PO_ID.Text)

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        End If
        ' The order header is updated whether or not cost was posted to an account. A null S_ID is
        ' stored as an empty string.
        sql = "Update Purchase_Order set  Supplier_Invoice=@Supplier_Invoice,S_ID=@S_ID, Total_Cost_Price=@Total_Cost_Price, Total_Selling_Price=@Total_Selling_Price where PO_ID =@PO_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Supplier_Invoice", T_Supplier_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        cmd.Parameters.AddWithValue("@Total_Cost_Price", T_Total_Cost_Price.Text)
        cmd.Parameters.AddWithValue("@Total_Selling_Price", T_Total_Selling_Price.Text)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        Save_Flag = "1"

        ' PO_ID is set on the print form before Show so that it loads this order.
        If CB_PRINT.Checked Then
            Frm_Print_PO_Gems.PO_ID = T_PO_ID.Text
            Frm_Print_PO_Gems.Show()
        End If

        LocalizedMsgBox("Purchase Order successfully saved", MsgBoxStyle.Information, "")
        Me.Close()

    End Sub

    ''' <summary>
    ''' Works backwards from a typed total to the discount: (price × carat - total) ÷ (1% of price ×
    ''' carat). For example, 200 × 1.5 = 300 with a total of 270 gives 30 ÷ 3 = 10. The discounted
    ''' price 180 is then stored for later totals.
    ''' </summary>
    Private Sub B_Cal_Discount_Click(sender As Object, e As EventArgs) Handles B_Cal_Discount.Click
        If T_Total_Cost_Price_CT.Text <> "" Then
            T_Purchase_Discount.Text = Math.Round(((((T_Purchase_Price_Carat.Text * T_Carat.Text) - T_Total_Cost_Price_CT.Text) / ((0.01 * T_Purchase_Price_Carat.Text) * T_Carat.Text))), 2)
            Pruchase_Price_Carat_After_Discount = T_Purchase_Price_Carat.Text - ((T_Purchase_Price_Carat.Text * 0.01) * T_Purchase_Discount.Text)
        End If
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    ''' <summary>
    ''' When the global setting disables discounts, a typed total back-fills the per-carat price,
    ''' for example 270 ÷ 1.5 = 180. This runs only while Check_Stop_Price_Carat_Cost is 0, and the
    ''' price's own handler writes totals only when that flag is 1, so the edits do not loop.
    ''' </summary>
    Private Sub T_Total_Cost_Price_CT_TextChanged(sender As Object, e As EventArgs) Handles T_Total_Cost_Price_CT.TextChanged


        If Frm_Main.Gems_PO_Disable_Discount.Trim = "1" Then
            If T_Carat.Text <> "" And T_Total_Cost_Price_CT.Text <> "" And Check_Stop_Price_Carat_Cost = 0 Then
                T_Purchase_Price_Carat.Text = T_Total_Cost_Price_CT.Text / T_Carat.Text
                ' The value is rounded in a second assignment, so the price field's TextChanged
                ' fires twice.
                T_Purchase_Price_Carat.Text = Math.Round(CDbl(T_Purchase_Price_Carat.Text), 2)
                Pruchase_Price_Carat_After_Discount = T_Purchase_Price_Carat.Text
            End If
        End If
    End Sub


    ''' <summary>
    ''' Checking this box lets the total be typed and the discount derived from it. Unchecking it
    ''' recomputes the total from price and discount, overwriting any typed value.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Update_Total_Cost.CheckedChanged
        If CB_Update_Total_Cost.Checked = True Then
            B_Cal_Discount.Visible = True
            T_Total_Cost_Price_CT.ReadOnly = False
            CalDiscount = 1
        Else
            B_Cal_Discount.Visible = False
            T_Total_Cost_Price_CT.ReadOnly = True
            CalDiscount = 0
            Cal_Purchase_Price_After_Discount()
        End If
    End Sub

    Private Sub T_Stones_Count_TextChanged(sender As Object, e As EventArgs) Handles T_Stones_Count.TextChanged
        ' The count affects totals only in piece mode; in carat mode the carat weight drives them.
        If CB_Sell_By_Piece.Checked Then
            Cal_Purchase_Price_After_Discount()
            Cal_Selling_Price_After_Discount()
        End If
    End Sub

    Private Sub CB_Cut_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Cut.SelectedIndexChanged
        Shape_Trigger()
    End Sub
    ''' <summary>
    ''' Refreshes the Rappaport price, then shows the shape picture for the chosen cut from the
    ''' Frm_Main.Gem_Shapes folder. The cut text must match an entry exactly. "Round" and "Round
    ''' Brilliant" share one image, and any other text falls back to Other.png.
    ''' </summary>
    Sub Shape_Trigger()
        Retrieve_Rappaport_Price()
        Shape_Directory = Frm_Main.Gem_Shapes
        If CB_Cut.Text = "Round" Then
            Shape_Directory = Shape_Directory & "Round.png"
        ElseIf CB_Cut.Text = "Round Brilliant" Then
            Shape_Directory = Shape_Directory & "Round.png"
        ElseIf CB_Cut.Text = "Princess" Then
            Shape_Directory = Shape_Directory & "Princess.png"
        ElseIf CB_Cut.Text = "Emerald" Then
            Shape_Directory = Shape_Directory & "Emerald.png"
        ElseIf CB_Cut.Text = "Asshcer Sq.Emerald" Then
            Shape_Directory = Shape_Directory & "Asscher_Sq_Emerald.png"
        ElseIf CB_Cut.Text = "Asscher" Then
            Shape_Directory = Shape_Directory & "Asscher.png"
        ElseIf CB_Cut.Text = "Radiant" Then
            Shape_Directory = Shape_Directory & "Radiant.png"
        ElseIf CB_Cut.Text = "Square Radiant" Then
            Shape_Directory = Shape_Directory & "Square_Radiant.png"
        ElseIf CB_Cut.Text = "Cushion(All)" Then
            Shape_Directory = Shape_Directory & "Cushion_ALL.png"
        ElseIf CB_Cut.Text = "Cushion Brilliant" Then
            Shape_Directory = Shape_Directory & "Cushion_Brilliant.png"
        ElseIf CB_Cut.Text = "Cushion Modified" Then
            Shape_Directory = Shape_Directory & "Cushion_Modified.png"
        ElseIf CB_Cut.Text = "Pear" Then
            Shape_Directory = Shape_Directory & "Pear.png"
        ElseIf CB_Cut.Text = "Oval" Then
            Shape_Directory = Shape_Directory & "Oval.png"
        ElseIf CB_Cut.Text = "Marquise" Then
            Shape_Directory = Shape_Directory & "Marquise.png"
        ElseIf CB_Cut.Text = "Heart" Then
            Shape_Directory = Shape_Directory & "Heart.png"
        ElseIf CB_Cut.Text = "Tapered Baguette" Then
            Shape_Directory = Shape_Directory & "Tapered_Baguette.png"
        ElseIf CB_Cut.Text = "Baguette" Then
            Shape_Directory = Shape_Directory & "Baguette.png"
        ElseIf CB_Cut.Text = "European Cut" Then
            Shape_Directory = Shape_Directory & "European_Cut.png"
        ElseIf CB_Cut.Text = "Old Miner" Then
            Shape_Directory = Shape_Directory & "Old_Miner.png"
        ElseIf CB_Cut.Text = "Star" Then
            Shape_Directory = Shape_Directory & "Star.png"
        ElseIf CB_Cut.Text = "Rose" Then
            Shape_Directory = Shape_Directory & "Rose.png"
        ElseIf CB_Cut.Text = "Half Moon" Then
            Shape_Directory = Shape_Directory & "Half_Moon.png"
        ElseIf CB_Cut.Text = "Square" Then
            Shape_Directory = Shape_Directory & "Square.png"
        ElseIf CB_Cut.Text = "Bullets" Then
            Shape_Directory = Shape_Directory & "Bullets.png"
        ElseIf CB_Cut.Text = "Tapered Bullet" Then
            Shape_Directory = Shape_Directory & "Tapered_Bullet.png"
        ElseIf CB_Cut.Text = "Trapezoid" Then
            Shape_Directory = Shape_Directory & "Trapezoid.png"
        ElseIf CB_Cut.Text = "Flanders" Then
            Shape_Directory = Shape_Directory & "Flanders.png"
        ElseIf CB_Cut.Text = "Briolette" Then
            Shape_Directory = Shape_Directory & "Briolette.png"
        ElseIf CB_Cut.Text = "Pentagonal" Then
            Shape_Directory = Shape_Directory & "Pentagonal.png"
        ElseIf CB_Cut.Text = "Hexagonal" Then
            Shape_Directory = Shape_Directory & "Hexagonal.png"
        ElseIf CB_Cut.Text = "Octagonal" Then
            Shape_Directory = Shape_Directory & "Octagonal.png"
        ElseIf CB_Cut.Text = "Triangular" Then
            Shape_Directory = Shape_Directory & "Triangular.png"
        ElseIf CB_Cut.Text = "Trilliant" Then
            Shape_Directory = Shape_Directory & "Trilliant.png"
        ElseIf CB_Cut.Text = "Calf" Then
            Shape_Directory = Shape_Directory & "Calf.png"
        ElseIf CB_Cut.Text = "Sheild" Then
            Shape_Directory = Shape_Directory & "Sheild.png"
        ElseIf CB_Cut.Text = "Lozenge" Then
            Shape_Directory = Shape_Directory & "Lozenge.png"
        ElseIf CB_Cut.Text = "Kite" Then
            Shape_Directory = Shape_Directory & "Kite.png"
        Else
            Shape_Directory = Shape_Directory & "Other.png"
        End If
        ' Image.FromFile throws if the file is missing and keeps it locked while the image is in
        ' use; this is not caught here.
        PB_Shape.BackgroundImage = System.Drawing.Image.FromFile(Shape_Directory)
        PB_Shape.BackgroundImageLayout = ImageLayout.Zoom
    End Sub

    Private Sub B_Existing_Barcode_Click(sender As Object, e As EventArgs) Handles B_Existing_Barcode.Click
        Frm_PopUp_Existing_Barcode.Receiver = "Gems"
        Frm_PopUp_Existing_Barcode.Show()

    End Sub

    Private Sub DG_TEMP_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_TEMP.CellContentClick

    End Sub

    Private Sub B_Refresh_Click(sender As Object, e As EventArgs) Handles BP_Refresh.Click
        ' Reloads the drop-down lists so that entries added elsewhere appear without reopening the
        ' form.
        load_drop_down_lists()
    End Sub

    ''' <summary>
    ''' Selling counterpart of the cost back-fill, gated by Check_Stop_Price_Carat_Selling. Text
    ''' that does not parse is caught and ignored here.
    ''' </summary>
    Private Sub T_Total_Selling_Price_CT_TextChanged(sender As Object, e As EventArgs) Handles T_Total_Selling_Price_CT.TextChanged
        Try
            If Frm_Main.Gems_PO_Disable_Discount.Trim = "1" Then
                If T_Carat.Text <> "" And T_Total_Selling_Price_CT.Text <> "" And Check_Stop_Price_Carat_Selling = 0 Then
                    T_Selling_Price_Carat.Text = T_Total_Selling_Price_CT.Text / T_Carat.Text
                    T_Selling_Price_Carat.Text = Math.Round(CDbl(T_Selling_Price_Carat.Text), 2)
                    Selling_Price_Carat_After_Discount = T_Selling_Price_Carat.Text
                End If
            End If
        Catch
        End Try
    End Sub

End Class
