' Saves a gold and silver purchase order, and handles crop-drag drawing and small input filters on
' the same form. Saving runs in a fixed order: it may first move the purchase value and its 995
' gold weight onto a linked client's or a supplier's balances and add a statement line. It then
' writes the order totals, sets Save_Flag, may open print forms, and closes the form. All database
' steps share the form's con, sql, cmd and adp fields, and each step opens and closes con around
' one command. The mouse handlers share isCropMode, isDragging, startPoint and cropRect: MouseDown
' starts a rectangle, MouseMove resizes it and repaints, Paint outlines it, and MouseUp ends the
' drag.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Gold_Silver_PO
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each write commits on its own, so if a later step throws, the balance and statement writes
    ''' already made remain in the database.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Save.Click

        ' A grid holding a single row is treated as having no items, so nothing is written.
        If DG.Rows.Count = 1 Then
            Cls_Other_Functions.LocalizedMsgBox("Need to add your item before save")
            Exit Sub
        End If
        Try
            ' Closes any connection left open, because every step below calls con.Open and opening
            ' an already open connection throws; a failure to close is ignored.
            con.Close()
        Catch
        End Try
        ' Hiding the button stops a second click from posting the balances twice while this runs;
        ' the form closes at the end.
        B_Save.Visible = False
        ' When this is unchecked, no balance or statement is touched and only the order totals
        ' below are saved.
        If CB_Add_Cost_To_Supplier.Checked = True Then
            ' The client branch runs only when a client ID is set, is not "0", and
            ' Frm_Main.Link_Supplier_Client is "1"; otherwise the supplier in S_ID is posted, with
            ' a missing S_ID sent as an empty string.
            If C_ID <> "" And C_ID <> "0" And Frm_Main.Link_Supplier_Client = "1" Then
                sql = "Select Account_Balance,Account_Balance_Gold from Clients where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", C_ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                ' Binding to DG_Temp lets the balances be read by cell from row 0: column 0 is
                ' Account_Balance and column 1 is Account_Balance_Gold, so an ID with no row makes
                ' these reads throw.
                DG_Temp.DataSource = dt
                Supplier_Balance_Before = DG_Temp(0, 0).Value.ToString

                ' For a client the amounts are subtracted: a balance of 1000 with labor cost 250
                ' becomes 750, and 50 grams less a 995 weight of 12.5 becomes 37.5; the text boxes
                ' must hold numbers CDbl can parse.
                Supplier_Balance_After = CDbl(Supplier_Balance_Before) - CDbl(T_Total_Labor_Cost_Price.Text)


                Supplier_Balance_Before_Gold = DG_Temp(1, 0).Value.ToString

                Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold) - CDbl(T_Total_Weight_Equivalent_995.Text)
                sql = " Update Clients set Account_Balance = @Balance_After
                ,Account_Balance_Gold = @Balance_After_Gold 
                where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Balance_After", Supplier_Balance_After)
                cmd.Parameters.AddWithValue("@Balance_After_Gold", Supplier_Balance_After_Gold)
                cmd.Parameters.AddWithValue("@ID", C_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The statement line records the same amounts as a credit with a zero debit, the
                ' balances before and after, reference 'GM PO', priority '2' and the order ID as
                ' R_ID; an unset Entry_Date is sent as an empty string.
                sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,
                balance_before,Balance_After,Debit_Grams,Credit_Grams,
                    balance_before_Grams,balance_after_Grams,
                Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,
                 @Balance_Before,@Balance_After,'0',
                 @Credit_Grams,@Balance_Before_Gold
                 ,@Balance_After_Gold,'GM PO',@ID,@R_ID
                    ,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
                cmd.Parameters.AddWithValue("@Credit", T_Total_Labor_Cost_Price.Text)
                cmd.Parameters.AddWithValue("@Balance_Before", Supplier_Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Supplier_Balance_After)
                cmd.Parameters.AddWithValue("@Credit_Grams", T_Total_Weight_Equivalent_995.Text)
                cmd.Parameters.AddWithValue("@Balance_Before_Gold", Supplier_Balance_Before_Gold)
                cmd.Parameters.AddWithValue("@Balance_After_Gold", Supplier_Balance_After_Gold)
                cmd.Parameters.AddWithValue("@ID", C_ID)
                cmd.Parameters.AddWithValue("@R_ID", T_PO_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else
                sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", If(S_ID, ""))
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_Temp.DataSource = dt
                Supplier_Balance_Before = DG_Temp(0, 0).Value.ToString

                ' And binds tighter than Or, so the secondary-currency amount is used when the
                ' default currency and the checkbox disagree: default "Secondary" with the box
                ' unchecked, or "Primary" with it checked; in every other case the labor cost is
                ' used.
                If Default_Currency = "Secondary" And CB_Prices_Secondary_Currency.Checked = False Or Default_Currency = "Primary" And CB_Prices_Secondary_Currency.Checked = True Then
                    ' For a supplier the amounts are added, the reverse of the client branch: 1000
                    ' plus 250 gives 1250.
                    Supplier_Balance_After = CDbl(Supplier_Balance_Before) + CDbl(T_Equivalent_Cost_Secondary_Currency.Text)
                Else
                    Supplier_Balance_After = CDbl(Supplier_Balance_Before) + CDbl(T_Total_Labor_Cost_Price.Text)
                End If

                Supplier_Balance_Before_Gold = DG_Temp(1, 0).Value.ToString

                Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold) + CDbl(T_Total_Weight_Equivalent_995.Text)
                sql = " Update Suppliers set Account_Balance = @Balance_After
                ,Account_Balance_Gold = @Balance_After_Gold 
                where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Balance_After", Supplier_Balance_After)
                cmd.Parameters.AddWithValue("@Balance_After_Gold", Supplier_Balance_After_Gold)
                cmd.Parameters.AddWithValue("@ID", If(S_ID, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' credit takes the same amount chosen for the balance above, so the statement
                ' credit matches the balance change.
                Dim credit As String
                If Default_Currency = "Secondary" And CB_Prices_Secondary_Currency.Checked = False Or Default_Currency = "Primary" And CB_Prices_Secondary_Currency.Checked = True Then
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
                balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,
                    balance_before_Grams,balance_after_Grams,
                Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,
                 @Balance_Before,@Balance_After,'0',
                 @Credit_Grams,@Balance_Before_Gold
                 ,@Balance_After_Gold,'GM PO',@ID,@R_ID
                    ,'2')"
                    credit = T_Equivalent_Cost_Secondary_Currency.Text
                Else
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
                balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,
                    balance_before_Grams,balance_after_Grams,
                Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,
                 @Balance_Before,@Balance_After,'0',
                 @Credit_Grams,@Balance_Before_Gold
                 ,@Balance_After_Gold,'GM PO',@ID,@R_ID
                    ,'2')"
                    credit = T_Total_Labor_Cost_Price.Text
                End If


                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
                cmd.Parameters.AddWithValue("@Credit", credit)
                cmd.Parameters.AddWithValue("@Balance_Before", Supplier_Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Supplier_Balance_After)
                cmd.Parameters.AddWithValue("@Credit_Grams", T_Total_Weight_Equivalent_995.Text)
                cmd.Parameters.AddWithValue("@Balance_Before_Gold", Supplier_Balance_Before_Gold)
                cmd.Parameters.AddWithValue("@Balance_After_Gold", Supplier_Balance_After_Gold)
                cmd.Parameters.AddWithValue("@ID", If(S_ID, ""))
                cmd.Parameters.AddWithValue("@R_ID", T_PO_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        End If


        ' This update runs whether or not balances were posted, and copies the totals as displayed
        ' into the order row matched by T_PO_ID.
        sql = "Update Purchase_Order set Supplier_Invoice=@Supplier_Invoice,S_ID=@S_ID, 
        Total_Labor_Cost_Price=@Labor_Cost,Total_Weight_Gold_18=@Gold_18,
        Total_Weight_Gold_9=@Gold_9,Total_Weight_Gold_14=@Gold_14,
        Total_Weight_Gold_21=@Gold_21,Total_Weight_Gold_22=@Gold_22,
        Total_Weight_Gold_24=@Gold_24,Total_Weight_Silver=@Silver,
        Total_Weight_Gold_995=@Gold_995 where PO_ID =@PO_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Supplier_Invoice", T_Supplier_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        cmd.Parameters.AddWithValue("@Labor_Cost", T_Total_Labor_Cost_Price.Text)
        cmd.Parameters.AddWithValue("@Gold_18", T_Total_18K.Text)
        cmd.Parameters.AddWithValue("@Gold_9", T_Total_9K.Text)
        cmd.Parameters.AddWithValue("@Gold_14", T_Total_14K.Text)
        cmd.Parameters.AddWithValue("@Gold_21", T_Total_21K.Text)
        cmd.Parameters.AddWithValue("@Gold_22", T_Total_22K.Text)
        cmd.Parameters.AddWithValue("@Gold_24", T_Total_24K.Text)
        cmd.Parameters.AddWithValue("@Silver", T_Total_Silver.Text)
        cmd.Parameters.AddWithValue("@Gold_995", T_Total_Weight_Equivalent_995.Text)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' This is set only after the order update has run without throwing.
        Save_Flag = "1"

        If CB_PRINT.Checked = True Then

            ' With printing on, either the inventory form or the standard detail form opens,
            ' depending on CB_Inventory; the summary form opens in both cases, and each form is
            ' given the order ID.
            If CB_Inventory.Checked Then
                With Frm_Print_PO_Gold_Inventory
                    .PO_ID = T_PO_ID.Text
                    .Show()
                End With
            Else
                With Frm_Print_PO_Gold
                    .PO_ID = T_PO_ID.Text
                    .Show()
                End With
            End If
            With Frm_Print_PO_Gold_Summary
                .PO_ID = T_PO_ID.Text
                .Show()
            End With
        End If
        Cls_Other_Functions.LocalizedMsgBox("Purchase Order successfully saved", vbInformation, "")
        Me.Close()

    End Sub


    Private Sub T_Ref_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Ref_Number.KeyPress
        ' Character code 39 is the apostrophe; it is dropped, and every other key passes through.
        If (Asc(e.KeyChar) = 39) Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub PB_Gallery1_DoubleClick(sender As Object, e As EventArgs) Handles PB_Gallery1.DoubleClick
        Try
            ' Opens the path in Directory through the shell; any failure is swallowed.
            Process.Start(Directory)
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' This is the same apostrophe filter as T_Ref_Number uses.
    ''' </summary>
    Private Sub T_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress
        If (Asc(e.KeyChar) = 39) Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_Category_TextChanged(sender As Object, e As EventArgs) Handles CB_Category.TextChanged

    End Sub

    Private Sub Label5_DoubleClick(sender As Object, e As EventArgs) Handles Label5.DoubleClick
        ' Replaces the URL text in place with the value Cls_Other_Functions.ShrinkURL returns for
        ' it.
        T_External_URL.Text = Cls_Other_Functions.ShrinkURL(T_External_URL.Text)
    End Sub

    ''' <summary>
    ''' Runs on every text change, including each keystroke, and fills margin and discount from the
    ''' group's non-deleted setup row. A name with no such row, such as a partly typed one, leaves
    ''' both fields as they are.
    ''' </summary>
    Private Sub CB_Group_TextChanged(sender As Object, e As EventArgs) Handles CB_Group.TextChanged
        If CB_Group.Text <> "" Then
            sql = "select Margin_Profit,Allowed_Discount from setup_item_group where item_group=@Group and delete_flag='0'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Group", CB_Group.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt3)
            con.Close()
            If dt3.Rows.Count > 0 Then
                T_Margin_Profit_Percentage.Text = dt3.Rows(0)("Margin_Profit").ToString

                T_Default_Discount.Text = dt3.Rows(0)("Allowed_Discount").ToString
            End If
        End If


    End Sub

    Private Sub PB_Gallery1_MouseDown(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseDown
        ' A drag starts only when an image is shown and crop mode is on; the zero-size rectangle
        ' draws nothing until the mouse moves.
        If PB_Gallery1.BackgroundImage IsNot Nothing AndAlso isCropMode Then
            isDragging = True
            startPoint = e.Location
            cropRect = New Rectangle(e.Location, New Size(0, 0))
        End If
    End Sub

    Private Sub PB_Gallery1_MouseUp(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseUp
        ' Ends the drag but keeps cropRect, so the last outline stays visible.
        isDragging = False

    End Sub

    Private Sub PB_Gallery1_MouseMove(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseMove
        If isDragging AndAlso isCropMode Then
            ' Size is measured from the press point: pressing at (10,20) and moving to (60,50)
            ' gives a 50 by 30 rectangle at (10,20); moving left of or above the press point gives
            ' a negative width or height.
            Dim width As Integer = e.X - startPoint.X
            Dim height As Integer = e.Y - startPoint.Y
            cropRect = New Rectangle(startPoint.X, startPoint.Y, width, height)
            ' Refresh makes Paint run, so the outline follows the mouse.
            PB_Gallery1.Refresh()
        End If
    End Sub

    Private Sub PB_Gallery1_Paint(sender As Object, e As PaintEventArgs) Handles PB_Gallery1.Paint
        ' Only a rectangle with positive width and height is drawn, so a drag toward the upper
        ' left shows no outline.
        If cropRect.Width > 0 AndAlso cropRect.Height > 0 AndAlso isCropMode Then
            Using pen As New Pen(Color.Red, 2)
                e.Graphics.DrawRectangle(pen, cropRect)
            End Using
        End If
    End Sub
End Class
