' Saves a diamond purchase order and handles the form's field events. The save button can post the
' order's total cost to either a linked client account or the supplier account, writing the new
' balance and a matching statement row, and then stores the order's cost, supplier invoice number
' and supplier on Purchase_Order. Numeric text boxes share one keystroke filter and call Cal_Total
' whenever their text changes, while Cal_Diamonds_Price and the margin label turn carat, price and
' metal figures into totals and a selling price. Every query reuses the shared con, cmd, adp and
' sql members and opens and closes con around each call, so con must be closed before each Open.
' Two picture boxes share one set of crop fields (isCropMode, isDragging, startPoint, cropRect),
' driven by the crop buttons and mouse events.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Saves only when the grid holds more than one row, because a grid with exactly one row is
    ''' treated as having no items. Balance posting runs first, then the Purchase_Order update. If
    ''' any database step throws, con is closed and the exception is rethrown, so Save_Flag,
    ''' printing, the success message and closing the form are all skipped.
    ''' </summary>
    Private Sub B_Save_Click(sender As System.Object, e As System.EventArgs) Handles B_Save.Click

        If DG.Rows.Count = 1 Then

            LocalizedMsgBox("Need to add your item before save")

        Else

            ' Closes any connection left open by earlier code, because each step below calls
            ' con.Open, which throws if the connection is already open. A failure here is ignored.
            Try

                con.Close()

            Catch ex As Exception

            End Try


            ' The button stays hidden from here on. On the success path the form closes at the
            ' end, so the button is not shown again there.
            B_Save.Visible = False

            Try

            ' Posting to an account happens only when this box is ticked. Otherwise only the
            ' Purchase_Order row is updated below.
            If CB_Add_Cost_To_Supplier.Checked Then

                ' The client account is used only when C_ID is neither empty nor "0" and the main
                ' form's Link_Supplier_Client setting is "1". In every other case the supplier
                ' account identified by S_ID is posted instead.
                If C_ID <> "" And C_ID <> "0" And My.Forms.Frm_Main.Link_Supplier_Client = "1" Then
                    sql = "Select Account_Balance,Account_Balance_Gold 
                        From Clients where ID=@C_ID"

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@C_ID", C_ID)
                    adp = New SqlDataAdapter(cmd)

                    Dim DT_Supplier_Balance As New DataTable

                    con.Open()
                    ' The select is run once through ExecuteNonQuery and again by Fill. Fill is
                    ' the call that loads the rows into the table.
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT_Supplier_Balance)
                    con.Close()

                    DG_Temp.DataSource = DT_Supplier_Balance

                    ' Column 0 is Account_Balance and column 1 is Account_Balance_Gold, following
                    ' the order of the SELECT, and both are read from the first row. The client
                    ' balance goes down by the total cost: a balance of 1500 with a cost of 200
                    ' gives 1300.
                    Supplier_Balance_Before = DG_Temp.Item(0, 0).Value.ToString
                    Supplier_Balance_After = Supplier_Balance_Before - T_Total_Cost.Text

                    Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString
                    ' The gold balance is carried over unchanged. CDbl turns the text into a
                    ' number, so the before and after values are equal.
                    Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold)

                    sql = " Update Clients set Account_Balance = @Account_Balance,
                Account_Balance_Gold = @Account_Balance_Gold where ID=@C_ID"

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_After & "")
                    cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_After_Gold & "")
                    cmd.Parameters.AddWithValue("@C_ID", C_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' One statement row records the posting. The cost goes to Credit, while Debit
                    ' and both gram columns are '0'. The gram balances before and after are equal,
                    ' Reference holds INV_TYPE, R_ID links to this purchase order and Priority is
                    ' fixed at '2'.
                    sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,
balance_before,Balance_After,Debit_Grams,Credit_Grams,balance_before_Grams
,balance_after_Grams,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,
                 @Balance_After,'0','0',@Balance_Before_Gold,
                 @Balance_After_Gold,@Reference,@C_ID
                 ,@R_ID,'2')"

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
                    cmd.Parameters.AddWithValue("@Credit", T_Total_Cost.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before", Supplier_Balance_Before & "")
                    cmd.Parameters.AddWithValue("@Balance_After", Supplier_Balance_After & "")
                    cmd.Parameters.AddWithValue("@Balance_Before_Gold", Supplier_Balance_Before_Gold & "")
                    cmd.Parameters.AddWithValue("@Balance_After_Gold", Supplier_Balance_After_Gold & "")
                    cmd.Parameters.AddWithValue("@Reference", INV_TYPE & "")
                    cmd.Parameters.AddWithValue("@C_ID", C_ID)
                    cmd.Parameters.AddWithValue("@R_ID", T_PO_ID.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                Else

                    ' This supplier branch follows the same read, update and statement steps as
                    ' the client branch, but works against Suppliers and Supplier_Statement keyed
                    ' by S_ID. Here the cost is added to the balance rather than subtracted.
                    sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@S_ID"

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                    adp = New SqlDataAdapter(cmd)

                    Dim DT_Supplier_Balance As New DataTable

                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT_Supplier_Balance)
                    con.Close()

                    DG_Temp.DataSource = DT_Supplier_Balance

                    Supplier_Balance_Before = DG_Temp.Item(0, 0).Value.ToString

                    ' Picks which cost is posted. The equivalent secondary-currency cost is used
                    ' when Default_Currency is "Secondary" and the secondary-price box is
                    ' unticked, or when it is "Primary" and the box is ticked; otherwise the plain
                    ' total cost is used. For example, a balance of 1000 with a total cost of 250
                    ' on the second path gives 1250.
                    If (Default_Currency = "Secondary" And CB_Prices_Secondary_Currency.Checked = False) Or
                (Default_Currency = "Primary" And CB_Prices_Secondary_Currency.Checked = True) Then

                        Supplier_Balance_After = CDbl(Supplier_Balance_Before) + CDbl(T_Equivalent_Cost_Secondary_Currency.Text)
                    Else

                        Supplier_Balance_After = CDbl(Supplier_Balance_Before) + CDbl(T_Total_Cost.Text)

                    End If


                    Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString
                    ' Adding 0 converts the gold balance text to a number without changing it, so
                    ' the gold balance stays as it was.
                    Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold + 0

                    sql = " Update Suppliers set Account_Balance = @Account_Balance,Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_After & "")
                    cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_After_Gold & "")
                    cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' Credit_Value follows the same currency choice as the balance above, so the
                    ' statement's credit equals the amount added to the balance.
                    Dim Credit_Value As String

                    ' Both INSERT texts name the same columns and parameters and differ only in
                    ' layout. The branch therefore matters only for the value placed in
                    ' Credit_Value.
                    If (Default_Currency = "Secondary" And CB_Prices_Secondary_Currency.Checked = False) Or
                (Default_Currency = "Primary" And CB_Prices_Secondary_Currency.Checked = True) Then
                        sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
                balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,
                balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit
                 ,@Balance_Before,@Balance_After,'0','0',
                 @Balance_Before_Gold,@Balance_After_Gold,
                 @Reference,@S_ID,@R_ID,'2')"
                        Credit_Value = T_Equivalent_Cost_Secondary_Currency.Text
                    Else
                        sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams
,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,
                 @Balance_After,'0','0',@Balance_Before_Gold,
                 @Balance_After_Gold,@Reference,@S_ID
                 ,@R_ID,'2')"
                        Credit_Value = T_Total_Cost.Text

                    End If




                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
                    cmd.Parameters.AddWithValue("@Credit", Credit_Value)
                    cmd.Parameters.AddWithValue("@Balance_Before", Supplier_Balance_Before & "")
                    cmd.Parameters.AddWithValue("@Balance_After", Supplier_Balance_After & "")
                    cmd.Parameters.AddWithValue("@Balance_Before_Gold", Supplier_Balance_Before_Gold & "")
                    cmd.Parameters.AddWithValue("@Balance_After_Gold", Supplier_Balance_After_Gold & "")
                    cmd.Parameters.AddWithValue("@Reference", INV_TYPE & "")
                    cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                    cmd.Parameters.AddWithValue("@R_ID", T_PO_ID.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If


            End If

            ' Runs whether or not any account was posted. It stores the total cost, the supplier
            ' invoice number and S_ID on the order row that matches T_PO_ID.
            sql = "Update Purchase_Order set Total_Cost_Price=@Total_Cost_Price,
        Supplier_Invoice=@Supplier_Invoice,
        S_ID=@S_ID where PO_ID =@PO_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Total_Cost_Price", T_Total_Cost.Text)
            cmd.Parameters.AddWithValue("@Supplier_Invoice", T_Supplier_Invoice_Number.Text)
            cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
            cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Catch ex As Exception
                con.Close()
                Throw
            End Try

            ' This point is reached only when every database step above succeeded.
            Save_Flag = "1"
            ' Printing opens two print forms. Each one is given the order ID through PO_ID before
            ' Show is called.
            If CB_PRINT.Checked Then
                My.Forms.Frm_Print_PO_Diamonds.PO_ID = T_PO_ID.Text
                My.Forms.Frm_Print_PO_Diamonds.Show()

                My.Forms.Frm_Print_PO_Gold_Summary.PO_ID = T_PO_ID.Text
                My.Forms.Frm_Print_PO_Gold_Summary.Show()
            End If

            LocalizedMsgBox("Purchase Order successfully saved", vbInformation, "")

            Close()

        End If

    End Sub

    ''' <summary>
    ''' Keystroke filter shared by the other numeric boxes in this file. Digits, backspace (8), '.'
    ''' (46) and '-' (45) pass, and any other key is rejected by setting Handled. A '.' is also
    ''' rejected when the box already holds one, so "12.5" cannot become "12.5.".
    ''' </summary>
    Private Sub T_P_Settings_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_P_Settings.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then

            If e.KeyChar = "." Then

                If T_P_Settings.Text.IndexOf(".") > -1 Then

                    e.Handled = True

                End If

            End If

        Else

            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Any change to this box, whether typed or set by code, recomputes the totals through
    ''' Cal_Total. The Polish and the two Other boxes below work the same way.
    ''' </summary>
    Private Sub T_P_Settings_TextChanged(sender As System.Object, e As System.EventArgs) Handles T_P_Settings.TextChanged

        Cal_Total()

    End Sub

    Private Sub T_P_Polish_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_P_Polish.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then

            If e.KeyChar = "." Then

                If T_P_Polish.Text.IndexOf(".") > -1 Then

                    e.Handled = True

                End If

            End If

        Else

            e.Handled = True

        End If

    End Sub

    Private Sub T_P_Polish_TextChanged(sender As System.Object, e As System.EventArgs) Handles T_P_Polish.TextChanged

        Cal_Total()

    End Sub

    Private Sub T_P_Other1_TextChanged(sender As System.Object, e As System.EventArgs) Handles T_P_Other1.TextChanged

        Cal_Total()

    End Sub


    Private Sub T_P_Other2_TextChanged(sender As System.Object, e As System.EventArgs) Handles T_P_Other2.TextChanged

        Cal_Total()

    End Sub

    Private Sub B_Close_Click(sender As System.Object, e As System.EventArgs) Handles B_Close.Click

        Close()

    End Sub


    ''' <summary>
    ''' Uses the same filter as T_P_Settings, and so do the per-carat price boxes for OD and CS.
    ''' </summary>
    Private Sub T_MD_Price_Carat_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_MD_Price_Carat.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then

            If e.KeyChar = "." Then

                If T_MD_Price_Carat.Text.IndexOf(".") > -1 Then

                    e.Handled = True

                End If

            End If

        Else

            e.Handled = True

        End If

    End Sub

    Private Sub T_OD_Price_Carat_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_OD_Price_Carat.KeyPress


        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then

            If e.KeyChar = "." Then

                If T_OD_Price_Carat.Text.IndexOf(".") > -1 Then

                    e.Handled = True

                End If

            End If

        Else

            e.Handled = True

        End If

    End Sub

    Private Sub T_CS_Price_Carat_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_CS_Price_Carat.KeyPress


        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then

            If e.KeyChar = "." Then

                If T_CS_Price_Carat.Text.IndexOf(".") > -1 Then

                    e.Handled = True

                End If

            End If

        Else

            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Sums carat times price per carat over the three stone groups MD, OD and CS into
    ''' T_P_Total_Diamond_Stones. Empty boxes are first written back as "0", which also raises their
    ''' TextChanged events. The texts are then multiplied through Visual Basic's string-to-number
    ''' conversion, so non-numeric text throws. Example: MD at 0.5 carat and 1000 per carat, OD at
    ''' 0.2 and 500, and empty CS boxes give 500 + 100 + 0 = 600.
    ''' </summary>
    Public Sub Cal_Diamonds_Price()

        If T_MD_Carat.Text = "" Then
            T_MD_Carat.Text = "0"

        End If

        If T_MD_Price_Carat.Text = "" Then
            T_MD_Price_Carat.Text = "0"

        End If


        Dim MD_Total_Price As Double = T_MD_Carat.Text * T_MD_Price_Carat.Text

        If T_OD_Carat.Text = "" Then
            T_OD_Carat.Text = "0"

        End If

        If T_OD_Price_Carat.Text = "" Then
            T_OD_Price_Carat.Text = "0"

        End If


        Dim OD_Total_Price As Double = T_OD_Carat.Text * T_OD_Price_Carat.Text

        If T_CS_Carat.Text = "" Then
            T_CS_Carat.Text = "0"

        End If

        If T_CS_Price_Carat.Text = "" Then
            T_CS_Price_Carat.Text = "0"

        End If

        Dim CS_Total_Price As Double = T_CS_Carat.Text * T_CS_Price_Carat.Text

        T_P_Total_Diamond_Stones.Text = MD_Total_Price + OD_Total_Price + CS_Total_Price

    End Sub

    ''' <summary>
    ''' Only backspace gets through, so the prefix text can be cleared from the keyboard but not
    ''' typed. CB_Prefix2 and CB_Prefix3 follow the same rule.
    ''' </summary>
    Private Sub CB_Prefix1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CB_Prefix1.KeyPress
        If (Asc(e.KeyChar) = 8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Prefix2_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CB_Prefix2.KeyPress
        If (Asc(e.KeyChar) = 8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Prefix3_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CB_Prefix3.KeyPress
        If (Asc(e.KeyChar) = 8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Blocks the apostrophe (39) and lets every other key through. T_Remarks uses the same rule.
    ''' </summary>
    Private Sub T_Barcode_Existing_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs)
        If (Asc(e.KeyChar) = 39) Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub


    ''' <summary>
    ''' Opens the Directory value through the shell. Any failure, such as an empty or missing path,
    ''' is swallowed, so nothing happens.
    ''' </summary>
    Private Sub PB_Gallery1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles PB_Gallery1.DoubleClick

        Try

            System.Diagnostics.Process.Start(Directory)

        Catch : End Try

    End Sub

    Private Sub T_Remarks_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_Remarks.KeyPress

        If (Asc(e.KeyChar) = 39) Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_P_Other1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_P_Other1.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then

            If e.KeyChar = "." Then

                If T_P_Other1.Text.IndexOf(".") > -1 Then

                    e.Handled = True

                End If

            End If

        Else

            e.Handled = True

        End If

    End Sub

    Private Sub T_P_Other2_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_P_Other2.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then

            If e.KeyChar = "." Then

                If T_P_Other2.Text.IndexOf(".") > -1 Then

                    e.Handled = True

                End If

            End If

        Else

            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Opens the secondary-currency price popup. Receiver tells the popup which field made the
    ''' request: the MD, OD and CS price boxes set P1, P2 and P3.
    ''' </summary>
    Private Sub T_MD_Price_Carat_DoubleClick(sender As System.Object, e As System.EventArgs) Handles T_MD_Price_Carat.DoubleClick

        My.Forms.Frm_Popup_Price_Secondary_Currency.Receiver = "PO Diamond P1"
        My.Forms.Frm_Popup_Price_Secondary_Currency.Show()

    End Sub

    Private Sub T_OD_Price_Carat_DoubleClick(sender As System.Object, e As System.EventArgs) Handles T_OD_Price_Carat.DoubleClick
        My.Forms.Frm_Popup_Price_Secondary_Currency.Receiver = "PO Diamond P2"
        My.Forms.Frm_Popup_Price_Secondary_Currency.Show()
    End Sub

    Private Sub T_CS_Price_Carat_DoubleClick(sender As System.Object, e As System.EventArgs) Handles T_CS_Price_Carat.DoubleClick
        My.Forms.Frm_Popup_Price_Secondary_Currency.Receiver = "PO Diamond P3"
        My.Forms.Frm_Popup_Price_Secondary_Currency.Show()
    End Sub

    ''' <summary>
    ''' Does nothing without a product ID. Otherwise it builds an https address from the main form's
    ''' Website_Integration_URL host, the admin products path and the product ID, adds the variant
    ''' path when a variant ID is set, and opens the address with the default handler. Unlike the
    ''' gallery double-click, a failure here is not caught.
    ''' </summary>
    Private Sub PB_Shopify_DoubleClick(sender As Object, e As EventArgs) Handles PB_Shopify.DoubleClick

        If T_Product_ID.Text <> "" Then

            Dim URL_Shopify As String = "https://" & My.Forms.Frm_Main.Website_Integration_URL & "/admin/products/" & T_Product_ID.Text

            If T_Variant_ID.Text <> "" Then
                URL_Shopify += "/variants/" & T_Variant_ID.Text
            End If



            System.Diagnostics.Process.Start(URL_Shopify)

        End If

    End Sub

    ''' <summary>
    ''' Computes the selling price from T_P_Overall_Cost plus the 18K gold, silver and platinum
    ''' equivalents, each priced at its current selling rate. When prices are in the secondary
    ''' currency, each metal value is divided by LBP_RATE_SELL if Currency_Control is "Multiply",
    ''' and multiplied by it otherwise. Any conversion error leaves the price at "0".
    ''' </summary>
    Private Sub L_MarginProfit_DoubleClick(sender As Object, e As EventArgs) Handles L_MarginProfit.DoubleClick
        Try
            Dim Factor_Price As String

            If CB_Prices_Secondary_Currency.Checked = False Then
                Factor_Price = T_P_Overall_Cost.Text + T_P_Equivalent_Gold_18K.Text * Gold_Selling_18K + T_P_Equivalent_Silver_952.Text * My.Forms.Frm_Main.Silver_925_Selling + T_P_Equivalent_Platinum.Text * My.Forms.Frm_Main.Platinum_Selling
            Else
                If My.Forms.Frm_Main.Currency_Control = "Multiply" Then
                    Factor_Price = T_P_Overall_Cost.Text + T_P_Equivalent_Gold_18K.Text * Gold_Selling_18K / My.Forms.Frm_Main.LBP_RATE_SELL + T_P_Equivalent_Silver_952.Text * My.Forms.Frm_Main.Silver_925_Selling / My.Forms.Frm_Main.LBP_RATE_SELL + T_P_Equivalent_Platinum.Text * My.Forms.Frm_Main.Platinum_Selling / My.Forms.Frm_Main.LBP_RATE_SELL
                Else
                    Factor_Price = T_P_Overall_Cost.Text + T_P_Equivalent_Gold_18K.Text * Gold_Selling_18K * My.Forms.Frm_Main.LBP_RATE_SELL + T_P_Equivalent_Silver_952.Text * My.Forms.Frm_Main.Silver_925_Selling * My.Forms.Frm_Main.LBP_RATE_SELL + T_P_Equivalent_Platinum.Text * My.Forms.Frm_Main.Platinum_Selling * My.Forms.Frm_Main.LBP_RATE_SELL
                End If

            End If

            ' In Multiplier mode, a factor of 1000 with a margin of 2.5 gives 2500. In Percentage
            ' mode, a factor of 1000 with a margin of 30 gives 1000 + 1000 × 30 × 0.01 = 1300.
            ' With any other setting the existing selling price text is kept and only rounded.
            If My.Forms.Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                T_P_Selling_Price.Text = (Factor_Price) * T_P_Margin_Profit.Text
            ElseIf My.Forms.Frm_Main.Conf_Margin_Profit = "Percentage" Then
                T_P_Selling_Price.Text = (Factor_Price) + (Factor_Price) * T_P_Margin_Profit.Text * 0.01
            End If
            ' Rounds to two decimals, so 1234.5678 becomes 1234.57.
            T_P_Selling_Price.Text = Math.Round(CDbl(T_P_Selling_Price.Text), 2)

        Catch ex As Exception
            T_P_Selling_Price.Text = "0"
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the external URL text with the result of ShrinkURL.
    ''' </summary>
    Private Sub Label42_DoubleClick(sender As Object, e As EventArgs) Handles L_External_URL.DoubleClick
        T_External_URL.Text = ShrinkURL(T_External_URL.Text)

    End Sub

    Private Sub T_P_Margin_Profit_WS_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_P_Margin_Profit_WS.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then

            If e.KeyChar = "." Then

                If T_P_Margin_Profit_WS.Text.IndexOf(".") > -1 Then

                    e.Handled = True

                End If

            End If

        Else

            e.Handled = True

        End If

    End Sub


    ''' <summary>
    ''' Any key that passes the numeric filter, including a rejected second '.', sets
    ''' Trigger_Discount to 0. T_P_TOTAL_COST_BEFORE_UPLIFT sets it to 1 in the same way, so between
    ''' these two handlers the flag ends up naming the box that was typed in last.
    ''' </summary>
    Private Sub T_P_Selling_Price_WS_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_P_Selling_Price_WS.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then

            If e.KeyChar = "." Then

                If T_P_Selling_Price_WS.Text.IndexOf(".") > -1 Then

                    e.Handled = True

                End If

            End If
            Trigger_Discount = 0

        Else

            e.Handled = True

        End If

    End Sub


    ''' <summary>
    ''' Cal_Labor runs before Cal_Total, so whatever it updates is already in place when the total
    ''' is recomputed.
    ''' </summary>
    Private Sub CB_Fixed_Cost_Price_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Fixed_Cost_Price.CheckedChanged
        Cal_Labor()

        Cal_Total()

    End Sub


    Private Sub T_P_TOTAL_COST_BEFORE_UPLIFT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_P_TOTAL_COST_BEFORE_UPLIFT.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then

            If e.KeyChar = "." Then

                If T_P_TOTAL_COST_BEFORE_UPLIFT.Text.IndexOf(".") > -1 Then

                    e.Handled = True

                End If

            End If
            Trigger_Discount = 1
        Else

            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Loads the group's Margin_Profit into both margin boxes and its Allowed_Discount into
    ''' T_Default_Discount, matching only groups whose delete_flag is '0'. An empty group text skips
    ''' the query, and a group with no row leaves the three boxes unchanged.
    ''' </summary>
    Private Sub CB_Group_TextChanged(sender As Object, e As EventArgs) Handles CB_Group.TextChanged
        If CB_Group.Text <> "" Then
            sql = "select Margin_Profit,Allowed_Discount from setup_item_group where item_group=@Item_Group and delete_flag='0'"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Item_Group", CB_Group.Text)
            adp = New SqlDataAdapter(cmd)

            Dim DT_Item_Group As New DataTable

            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_Item_Group)
            con.Close()

            If DT_Item_Group.Rows.Count > 0 Then

                T_P_Margin_Profit.Text = DT_Item_Group.Rows(0)("Margin_Profit").ToString

                T_P_Margin_Profit_WS.Text = DT_Item_Group.Rows(0)("Margin_Profit").ToString

                T_Default_Discount.Text = DT_Item_Group.Rows(0)("Allowed_Discount").ToString

            End If

        End If

    End Sub

    ''' <summary>
    ''' Starts a drag only when the picture has a background image and crop mode is on. The drag
    ''' begins with an empty rectangle at the click point.
    ''' </summary>
    Private Sub PB_Gallery1_MouseDown(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseDown
        ' Start cropping
        If PB_Gallery1.BackgroundImage IsNot Nothing AndAlso isCropMode Then
            isDragging = True
            startPoint = e.Location
            cropRect = New Rectangle(e.Location, New Size(0, 0))
        End If
    End Sub

    Private Sub PB_Gallery2_MouseDown(sender As Object, e As MouseEventArgs) Handles PB_Gallery2.MouseDown
        ' Start cropping
        If PB_Gallery2.BackgroundImage IsNot Nothing AndAlso isCropMode Then
            isDragging = True
            startPoint = e.Location
            cropRect = New Rectangle(e.Location, New Size(0, 0))
        End If
    End Sub

    ''' <summary>
    ''' Ends the drag but keeps cropRect, so the last drawn rectangle remains for the Paint handler.
    ''' </summary>
    Private Sub PB_Gallery1_MouseUp(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseUp
        ' Stop cropping
        isDragging = False


    End Sub

    Private Sub PB_Gallery2_MouseUp(sender As Object, e As MouseEventArgs) Handles PB_Gallery2.MouseUp
        ' Stop cropping
        isDragging = False


    End Sub

    ''' <summary>
    ''' Builds the rectangle from the two corners whatever the drag direction. A start of (50, 40)
    ''' and a cursor at (20, 70) give X 20, Y 40, width 30 and height 30. Refresh then repaints so
    ''' the new rectangle is drawn.
    ''' </summary>
    Private Sub PB_Gallery1_MouseMove(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseMove
        If isDragging AndAlso isCropMode Then
            ' Update the cropping rectangle
            Dim width As Integer = e.X - startPoint.X
            Dim height As Integer = e.Y - startPoint.Y
            cropRect = New Rectangle(Math.Min(startPoint.X, e.X), Math.Min(startPoint.Y, e.Y), Math.Abs(width), Math.Abs(height))
            PB_Gallery1.Refresh()
        End If
    End Sub


    ''' <summary>
    ''' Gallery2 shares startPoint, cropRect and isDragging with Gallery1, so only one crop
    ''' rectangle exists at a time.
    ''' </summary>
    Private Sub PB_Gallery2_MouseMove(sender As Object, e As MouseEventArgs) Handles PB_Gallery2.MouseMove
        If isDragging AndAlso isCropMode Then
            ' Update the cropping rectangle
            Dim width As Integer = e.X - startPoint.X
            Dim height As Integer = e.Y - startPoint.Y
            cropRect = New Rectangle(Math.Min(startPoint.X, e.X), Math.Min(startPoint.Y, e.Y), Math.Abs(width), Math.Abs(height))
            PB_Gallery2.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Draws a 2-pixel red outline only for a non-empty rectangle while crop mode is on, so a plain
    ''' click without a drag draws nothing.
    ''' </summary>
    Private Sub PB_Gallery1_Paint(sender As Object, e As PaintEventArgs) Handles PB_Gallery1.Paint
        If cropRect.Width > 0 AndAlso cropRect.Height > 0 AndAlso isCropMode Then
            Using pen As New Pen(Color.Red, 2)
                ' Draw the crop rectangle on the PictureBox control
                e.Graphics.DrawRectangle(pen, cropRect)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Turns crop mode on and clears the previous rectangle. With no background image, the button
    ''' does nothing.
    ''' </summary>
    Private Sub B_CROP_Click(sender As Object, e As EventArgs) Handles B_CROP.Click

        If PB_Gallery1.BackgroundImage IsNot Nothing Then
            ' Enable cropping mode and clear the cropping rectangle
            isCropMode = True
            cropRect = Rectangle.Empty

            ' Refresh the PictureBox to show the cropping rectangle (if any)
            PB_Gallery1.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Works like B_CROP but for PB_Gallery2. Because the crop fields are shared, this also clears
    ''' any rectangle drawn on PB_Gallery1.
    ''' </summary>
    Private Sub B_CROP2_Click(sender As Object, e As EventArgs) Handles B_CROP2.Click

        If PB_Gallery2.BackgroundImage IsNot Nothing Then
            ' Enable cropping mode and clear the cropping rectangle
            isCropMode = True
            cropRect = Rectangle.Empty

            ' Refresh the PictureBox to show the cropping rectangle (if any)
            PB_Gallery2.Refresh()
        End If
    End Sub
End Class
